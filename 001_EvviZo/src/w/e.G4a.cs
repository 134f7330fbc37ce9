namespace w
{
	// Members of w.e used by the e-karte screen (FormConsultHistory).
	static partial class e
	{
		// Another PC holds the lock of the spec.
		internal static bool IsLocking_AnotherUser(int spec_id, string address)
		{
			return ә.IsSpecLockedByOthers(spec_id, address);
		}

		// Releases this PC's lock of the spec.
		internal static void UnLockSpec(int spec_id)
		{
			ә.DeleteOwnSpecLock(spec_id);
		}

		// The members below are called by the karte's pieces with no body in this tree yet; they
		// refuse until written from their callers (see FormConsultHistory.Missing.cs).
		internal static void M()
		{
			throw new System.NotSupportedException("w.e.M");
		}

		internal static void x()
		{
			throw new System.NotSupportedException("w.e.x()");
		}

		// Releases a pop-up or dialog whose result the karte has read (as DropDownFilaria_FormClosed does with Dispose).
		internal static void x(System.Windows.Forms.Form form)
		{
			form.Dispose();
		}

		internal static bool a(int ident, string pet_id, string org_cid)
		{
			throw new System.NotSupportedException("w.e.a(int, string, string)");
		}

		internal static bool a(int ident, string pet_id, string org_cid, ref string facility)
		{
			throw new System.NotSupportedException("w.e.a(int, string, string, ref string)");
		}

		internal static bool a(string address, int consult_id)
		{
			throw new System.NotSupportedException("w.e.a(string, int)");
		}

		internal static void a(int record_id, string record_key, int spec_id, string kind, string item, string action, string before_text, string after_text, decimal amount)
		{
			throw new System.NotSupportedException("w.e.a(int, string, int, ...)");
		}

		internal static bool w(int ident, string pet_id, string org_cid)
		{
			throw new System.NotSupportedException("w.e.w(int, string, string)");
		}

		internal static void w(System.Windows.Forms.Control control)
		{
			throw new System.NotSupportedException("w.e.w(Control)");
		}

		internal static void xgd(int ident, string pet_id, string org_cid)
		{
			throw new System.NotSupportedException("w.e.xgd");
		}

		internal static void xig(int pet_id)
		{
			throw new System.NotSupportedException("w.e.xig");
		}

		internal static void xih(string text)
		{
			throw new System.NotSupportedException("w.e.xih");
		}
	}
}
