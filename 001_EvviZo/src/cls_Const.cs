using System;

namespace EvviZo
{
	/// <summary>
	/// The readable constants of the accounting print and log code (FormAccount.8.cs): printer setting section,
	/// path and file name parts, date formats, log markers. Their text is not in this tree; until it is written
	/// from the callers each refuses, as the members of FormAccount.Missing.cs do.
	/// </summary>
	internal static class cls_Const
	{
		internal static string pl { get { throw new NotSupportedException("cls_Const.pl"); } }
		internal static string w4 { get { throw new NotSupportedException("cls_Const.w4"); } }
		internal static string s { get { throw new NotSupportedException("cls_Const.s"); } }
		internal static string cl { get { throw new NotSupportedException("cls_Const.cl"); } }
		internal static string txt { get { throw new NotSupportedException("cls_Const.txt"); } }
		internal static string Dir_Log { get { throw new NotSupportedException("cls_Const.Dir_Log"); } }
		internal static string ymdhms { get { throw new NotSupportedException("cls_Const.ymdhms"); } }
		internal static string yMd { get { throw new NotSupportedException("cls_Const.yMd"); } }
		internal static string yMdHms { get { throw new NotSupportedException("cls_Const.yMdHms"); } }
		internal static string sHms { get { throw new NotSupportedException("cls_Const.sHms"); } }
		internal static string REC_END { get { throw new NotSupportedException("cls_Const.REC_END"); } }
		internal static string yv { get { throw new NotSupportedException("cls_Const.yv"); } }
	}
}
