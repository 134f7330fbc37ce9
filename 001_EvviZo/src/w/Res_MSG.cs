using System;

namespace w
{
	/// <summary>
	/// The readable table of the messages that w.EtcFunction (the customer display and the
	/// reminder/coupon texts) reads. Their texts are hidden (Korean names): reading one throws NotSupportedException.
	/// </summary>
	internal static class Res_MSG
	{
		internal static string VFD드라이버경로에없음 { get { throw new NotSupportedException("Res_MSG.VFD드라이버경로에없음"); } }
		internal static string 모듈열기오류 { get { throw new NotSupportedException("Res_MSG.모듈열기오류"); } }
		internal static string 모듈열기오류내용 { get { throw new NotSupportedException("Res_MSG.모듈열기오류내용"); } }
		internal static string 사인전송오류 { get { throw new NotSupportedException("Res_MSG.사인전송오류"); } }
		internal static string 처리불가오류펑션코드 { get { throw new NotSupportedException("Res_MSG.처리불가오류펑션코드"); } }
		internal static string 포트미설정 { get { throw new NotSupportedException("Res_MSG.포트미설정"); } }
		internal static string 해상도부족 { get { throw new NotSupportedException("Res_MSG.해상도부족"); } }
		internal static string 해상도확인오류 { get { throw new NotSupportedException("Res_MSG.해상도확인오류"); } }
	}
}
