using System;

namespace EvviZo
{
	/// <summary>
	/// The constants of the accounting print and log code: printer setting section, path and
	/// file name parts, date formats, log markers. The readable ones are written from their callers (the log E
	/// writes: the Log folder, a file named by the time, its date line and end mark); the short generated names
	/// (pl, w4, s, cl, yv) are hidden text and refuse.
	/// </summary>
	internal static class cls_Const
	{
		internal static string pl { get { throw new NotSupportedException("cls_Const.pl"); } }
		internal static string w4 { get { throw new NotSupportedException("cls_Const.w4"); } }
		internal static string s { get { throw new NotSupportedException("cls_Const.s"); } }
		internal static string cl { get { throw new NotSupportedException("cls_Const.cl"); } }
		internal const string txt = ".txt";
		internal const string Dir_Log = "\\Log";
		internal const string ymdhms = "yyyyMMddHHmmss";
		internal const string yMd = "yyyy/MM/dd";
		internal const string yMdHms = "yyyy/MM/dd HH:mm:ss";
		internal const string sHms = "_";
		internal const string REC_END = "[END]";
		internal static string yv { get { throw new NotSupportedException("cls_Const.yv"); } }
	}
}
