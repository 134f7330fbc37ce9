using System;

namespace w
{
	// The settings of the insurance record export (E.4.cs: a(petId, hokenMode) parses them into these fields and rpo/rpy
	// of e.11.cs, which xik and a(DataRow, int) read), and the helpers it calls that no piece holds; those refuse until
	// written from their callers.
	static partial class e
	{
		private static string rpn;
		private static bool rpp;
		private static string[] rpq;
		private static string[] rpr;
		private static int rps;
		private static bool rpt;
		private static bool rpu;
		private static int rpv;
		private static bool rpw;
		private static bool rpx;
		private static bool rpz;

		// E.4.cs:310 ... (the separator written before every field but the first)
		private static string rpm
		{
			get { throw new NotSupportedException("w.e.rpm"); }
		}

		// E.4.cs:306 ... (the text of one field as written to the record)
		private static string z(string value)
		{
			throw new NotSupportedException("w.e.z(string)");
		}

		// E.4.cs:554 (the weight as written when rpz is on)
		private static string r(string weight)
		{
			throw new NotSupportedException("w.e.r(string)");
		}

		// E.4.cs:550 (the text of the sex code)
		private static string xgc(int sex)
		{
			throw new NotSupportedException("w.e.xgc");
		}
	}
}
