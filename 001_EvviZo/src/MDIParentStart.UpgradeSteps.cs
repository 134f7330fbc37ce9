using System.Data.SqlClient;

namespace EvviZo
{
	public partial class MDIParentStart
	{
		// Steps the pieces call (UpgradeDatabase, RestorePcKarteDatabase, ImportToDatabase, EnsureCommonTables, EnsureExtendedTables)
		// whose statements the program does not hold: they leave the database as it is.
		private void wy(SqlCommand command)
		{
		}

		private void w1(SqlCommand command)
		{
		}

		private void O(SqlCommand command)
		{
		}

		private void L(SqlCommand command)
		{
		}

		private void rmy(SqlCommand command)
		{
		}

		private void J(SqlCommand command)
		{
		}

		private void V(SqlCommand command)
		{
		}

		private void D(SqlCommand command)
		{
		}

		private void k(SqlCommand command)
		{
		}

		private void m(SqlCommand command)
		{
		}

		private void C(SqlCommand command)
		{
		}

		private void w9(SqlCommand command)
		{
		}

		private void rnb(SqlCommand command)
		{
		}

		private void W(SqlCommand command)
		{
		}

		private void ww(SqlCommand command)
		{
		}

		private void o(SqlCommand command)
		{
		}

		private void Z(SqlCommand command)
		{
		}

		private void I(SqlCommand command)
		{
		}

		private void Y(SqlCommand command)
		{
		}

		private void n(SqlCommand command)
		{
		}

		private void f(SqlCommand command)
		{
		}

		private void __n4b227777d4dd1fc61c6f884f(SqlCommand command)
		{
		}

		private void i(SqlCommand command)
		{
		}

		private void l(SqlCommand command)
		{
		}

		private void u(SqlCommand command)
		{
		}

		private void P(SqlCommand command)
		{
		}

		private void p(SqlCommand command)
		{
		}

		private void wa(SqlCommand command)
		{
		}

		// The monitor files are not restored from the backup: nothing is replaced, and false is returned.
		private bool ReplaceMonitorFiles()
		{
			return false;
		}
	}
}
