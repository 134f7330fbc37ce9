/*
 * Holds fixed SQL fragments and column names that callers join into queries, plus read-only
 * properties whose getters throw NotSupportedException. Each exception message carries the class
 * and member name, so it shows which member was read. The constants are compile-time values
 * inlined into the calling code. The properties are evaluated only when read, so nothing fails
 * until a caller reaches one.
 */
using System;

namespace w
{
	/// <summary>
	/// The column names, SQL conditions, formats, coupon texts and captions that w.EtcFunction (the customer display and the
	/// reminder/coupon texts) reads: the pet's key condition, the due-date column of the vaccine, filaria and flea rows,
	/// the vaccine kinds (A, B and rabies) and the display's second line. The members with generated names are hidden
	/// text; they refuse.
	/// </summary>
	internal static class Res_Common
	{
		/// <summary>
		/// All three hold the same column name, so a caller gets CHDT whichever one it picks.
		/// </summary>
		internal const string B2 = "CHDT";
		internal const string E5 = "CHDT";
		internal const string F5 = "CHDT";
		internal const string VFD2ndVal = "ありがとうございました";
		/// <summary>
		/// Ends after the equals sign with no opening quote, so the pet id follows unquoted, unlike
		/// the quoted karte number in Res_SQL.
		/// </summary>
		internal const string VISITORKEY = " WHERE PET_ID = ";
		/// <summary>
		/// A whole condition with the kind letter already quoted inside, but with no WHERE or AND
		/// in front, so the caller supplies the keyword.
		/// </summary>
		internal const string WHEREBAEKRANGA = "VACCINE_KIND = 'A'";
		internal const string WHEREBAEKRANGB = "VACCINE_KIND = 'B'";
		/// <summary>
		/// Unlike the two kind conditions, this one stops after the equals sign, so the caller
		/// appends the value.
		/// </summary>
		internal const string WHEREBSEGSAA = "IS_RABIES = ";
		/// <summary>
		/// Every getter throws on each read, even a read made only to test the value, so a caller
		/// cannot fall back by checking for null or empty.
		/// </summary>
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
