using System;

namespace w
{
	/// <summary>
	/// The readable table of the column names, SQL conditions, formats, coupon texts and captions that w/e.2.cs (the customer display and the
	/// reminder/coupon texts) reads. Their text is not in this tree; they refuse until written from their callers.
	/// </summary>
	internal static class Res_Common
	{
		internal static string B2 { get { throw new NotSupportedException("Res_Common.B2"); } }
		internal static string E5 { get { throw new NotSupportedException("Res_Common.E5"); } }
		internal static string F5 { get { throw new NotSupportedException("Res_Common.F5"); } }
		internal static string VFD2ndVal { get { throw new NotSupportedException("Res_Common.VFD2ndVal"); } }
		internal static string VISITORKEY { get { throw new NotSupportedException("Res_Common.VISITORKEY"); } }
		internal static string WHEREBAEKRANGA { get { throw new NotSupportedException("Res_Common.WHEREBAEKRANGA"); } }
		internal static string WHEREBAEKRANGB { get { throw new NotSupportedException("Res_Common.WHEREBAEKRANGB"); } }
		internal static string WHEREBSEGSAA { get { throw new NotSupportedException("Res_Common.WHEREBSEGSAA"); } }
		internal static string 기이한문자 { get { throw new NotSupportedException("Res_Common.기이한문자"); } }
		internal static string 대문자분리문자 { get { throw new NotSupportedException("Res_Common.대문자분리문자"); } }
		internal static string 레지스트리경로 { get { throw new NotSupportedException("Res_Common.레지스트리경로"); } }
		internal static string 방문일조건끝 { get { throw new NotSupportedException("Res_Common.방문일조건끝"); } }
		internal static string 사용함수 { get { throw new NotSupportedException("Res_Common.사용함수"); } }
		internal static string 오류 { get { throw new NotSupportedException("Res_Common.오류"); } }
		internal static string 유효기간종료 { get { throw new NotSupportedException("Res_Common.유효기간종료"); } }
		internal static string 작은따옴표 { get { throw new NotSupportedException("Res_Common.작은따옴표"); } }
		internal static string 전광판수인 { get { throw new NotSupportedException("Res_Common.전광판수인"); } }
		internal static string 전광판오류1 { get { throw new NotSupportedException("Res_Common.전광판오류1"); } }
		internal static string 전체지급년도 { get { throw new NotSupportedException("Res_Common.전체지급년도"); } }
		internal static string 절취선 { get { throw new NotSupportedException("Res_Common.절취선"); } }
		internal static string 제한메시지 { get { throw new NotSupportedException("Res_Common.제한메시지"); } }
		internal static string 지급일형식 { get { throw new NotSupportedException("Res_Common.지급일형식"); } }
		internal static string 쿠폰멘트A { get { throw new NotSupportedException("Res_Common.쿠폰멘트A"); } }
		internal static string 쿠폰멘트B { get { throw new NotSupportedException("Res_Common.쿠폰멘트B"); } }
		internal static string 쿠폰멘트C { get { throw new NotSupportedException("Res_Common.쿠폰멘트C"); } }
		internal static string 쿠폰멘트D { get { throw new NotSupportedException("Res_Common.쿠폰멘트D"); } }
		internal static string 쿠폰보류메시지 { get { throw new NotSupportedException("Res_Common.쿠폰보류메시지"); } }
		internal static string 포트오류 { get { throw new NotSupportedException("Res_Common.포트오류"); } }
		internal static string 해상도검사안함 { get { throw new NotSupportedException("Res_Common.해상도검사안함"); } }
		internal static string 해상도검사키 { get { throw new NotSupportedException("Res_Common.해상도검사키"); } }
		internal static string 해상도구분자 { get { throw new NotSupportedException("Res_Common.해상도구분자"); } }
		internal static string 해상도기본값 { get { throw new NotSupportedException("Res_Common.해상도기본값"); } }
		internal static string 해상도확인 { get { throw new NotSupportedException("Res_Common.해상도확인"); } }
		internal static string 확인문구요청 { get { throw new NotSupportedException("Res_Common.확인문구요청"); } }
		internal static string 확인필요 { get { throw new NotSupportedException("Res_Common.확인필요"); } }
	}
}
