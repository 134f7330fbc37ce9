/*
 * Fills the _customer object from one DataRow, and separately runs a pair of commands keyed by an
 * integer index. subSetDAt looks up every column by a name returned from a g.kk method. It turns
 * DBNull into an empty string, 0m or false according to the field. When the table lacks certain
 * optional columns, it blanks those fields. sub_del opens its own connection, runs one command
 * against TBL_CUSTDATA and one against TBL_PETDATA in a single transaction, and commits only when
 * both succeed.
 */
using System;
using System.Data.SqlClient;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using C1.Win.C1Input;
using C1.Win.C1FlexGrid;
using System.Data;

namespace EvviZo
{
    public partial class FormCustInfo : System.Windows.Forms.Form
    {

        private void subSetDAt(DataRow r)
        {
            // The first two values go through ToString with no DBNull check. DBNull.ToString() is
            // an empty string, which Conversions.ToInteger rejects, so these two columns must hold
            // numbers.
            _customer.me = Conversions.ToInteger(r[(string)g.kk.aduu()].ToString());
            _customer.w = Conversions.ToInteger(r[(string)g.kk.abrv()].ToString());
            _customer.mf = r[(string)g.kk.aauf()].ToString();
            _customer.mg = r[(string)g.kk.abfh()].ToString();
            // Each field from here is read only when its column is not DBNull and is otherwise set
            // to an empty string, so these string fields never end up null.
            _customer.x = !Information.IsDBNull(r[(string)g.kk.zqk()]) ? r[(string)g.kk.zqk()].ToString() : "";
            _customer.mh = !Information.IsDBNull(r[(string)g.kk.zql()]) ? r[(string)g.kk.zql()].ToString() : "";
            _customer.g = !Information.IsDBNull(r[(string)g.kk.aaug()]) ? r[(string)g.kk.aaug()].ToString() : "";
            _customer.c = !Information.IsDBNull(r[(string)g.kk.aauh()]) ? r[(string)g.kk.aauh()].ToString() : "";
            // Every occurrence of the string returned by g.kk.xtr() is removed from this value
            // before it is stored.
            _customer.F = !Information.IsDBNull(r[(string)g.kk.abdm()]) ? r[(string)g.kk.abdm()].ToString().Replace((string)g.kk.xtr(), "") : "";
            _customer.b = !Information.IsDBNull(r[(string)g.kk.aaui()]) ? r[(string)g.kk.aaui()].ToString() : "";
            _customer.Q = !Information.IsDBNull(r[(string)g.kk.aauj()]) ? r[(string)g.kk.aauj()].ToString() : "";
            _customer.mi = !Information.IsDBNull(r[(string)g.kk.aauk()]) ? r[(string)g.kk.aauk()].ToString() : "";
            _customer.W = !Information.IsDBNull(r[(string)g.kk.aduv()]) ? r[(string)g.kk.aduv()].ToString() : "";
            _customer.h = !Information.IsDBNull(r[(string)g.kk.adie()]) ? r[(string)g.kk.adie()].ToString() : "";
            _customer.e = !Information.IsDBNull(r[(string)g.kk.aaul()]) ? r[(string)g.kk.aaul()].ToString() : "";
            _customer.mj = !Information.IsDBNull(r[(string)g.kk.aduw()]) ? r[(string)g.kk.aduw()].ToString() : "";
            _customer.v = !Information.IsDBNull(r[(string)g.kk.adif()]) ? r[(string)g.kk.adif()].ToString() : "";
            _customer.G = !Information.IsDBNull(r[(string)g.kk.aaum()]) ? r[(string)g.kk.aaum()].ToString() : "";
            _customer.H = !Information.IsDBNull(r[(string)g.kk.adux()]) ? r[(string)g.kk.adux()].ToString() : "";
            _customer.r = !Information.IsDBNull(r[(string)g.kk.adig()]) ? r[(string)g.kk.adig()].ToString() : "";
            _customer.z = !Information.IsDBNull(r[(string)g.kk.aaun()]) ? r[(string)g.kk.aaun()].ToString() : "";
            _customer.q = !Information.IsDBNull(r[(string)g.kk.aduy()]) ? r[(string)g.kk.aduy()].ToString() : "";
            _customer.K = !Information.IsDBNull(r[(string)g.kk.adih()]) ? r[(string)g.kk.adih()].ToString() : "";
            // These fields are converted with Conversions.ToString on the raw column value, still
            // only after the DBNull test.
            _customer.mt = !Information.IsDBNull(r[(string)g.kk.adim()]) ? Conversions.ToString(r[(string)g.kk.adim()]) : "";
            _customer.mu = !Information.IsDBNull(r[(string)g.kk.advk()]) ? Conversions.ToString(r[(string)g.kk.advk()]) : "";
            _customer.J = !Information.IsDBNull(r[(string)g.kk.adii()]) ? Conversions.ToString(r[(string)g.kk.adii()]) : "";
            _customer.V = !Information.IsDBNull(r[(string)g.kk.adin()]) ? Conversions.ToString(r[(string)g.kk.adin()]) : "";
            _customer.D = !Information.IsDBNull(r[(string)g.kk.advl()]) ? Conversions.ToString(r[(string)g.kk.advl()]) : "";
            _customer.R = !Information.IsDBNull(r[(string)g.kk.adij()]) ? Conversions.ToString(r[(string)g.kk.adij()]) : "";
            _customer.mv = !Information.IsDBNull(r[(string)g.kk.adio()]) ? Conversions.ToString(r[(string)g.kk.adio()]) : "";
            _customer.T = !Information.IsDBNull(r[(string)g.kk.advm()]) ? Conversions.ToString(r[(string)g.kk.advm()]) : "";
            _customer.O = !Information.IsDBNull(r[(string)g.kk.adik()]) ? Conversions.ToString(r[(string)g.kk.adik()]) : "";
            _customer.L = !Information.IsDBNull(r[(string)g.kk.adip()]) ? Conversions.ToString(r[(string)g.kk.adip()]) : "";
            _customer.B = !Information.IsDBNull(r[(string)g.kk.advn()]) ? Conversions.ToString(r[(string)g.kk.advn()]) : "";
            _customer.U = !Information.IsDBNull(r[(string)g.kk.adil()]) ? Conversions.ToString(r[(string)g.kk.adil()]) : "";
            // Numeric fields parse the column's text with Conversions.ToDecimal and fall back to
            // 0m on DBNull; text that is not a number throws instead.
            _customer.mk = !Information.IsDBNull(r[(string)g.kk.aduz()]) ? Conversions.ToDecimal(r[(string)g.kk.aduz()].ToString()) : 0m;
            _customer.ml = !Information.IsDBNull(r[(string)g.kk.adva()]) ? Conversions.ToDecimal(r[(string)g.kk.adva()].ToString()) : 0m;
            _customer.s = !Information.IsDBNull(r[(string)g.kk.advb()]) ? r[(string)g.kk.advb()].ToString() : "";
            _customer.d = !Information.IsDBNull(r[(string)g.kk.advc()]) ? r[(string)g.kk.advc()].ToString() : "";
            _customer.y = !Information.IsDBNull(r[(string)g.kk.advd()]) ? r[(string)g.kk.advd()].ToString() : "";
            _customer.mn = !Information.IsDBNull(r[(string)g.kk.adve()]) ? r[(string)g.kk.adve()].ToString() : "";
            _customer.t = !Information.IsDBNull(r[(string)g.kk.advf()]) ? r[(string)g.kk.advf()].ToString() : "";
            _customer.M = !Information.IsDBNull(r[(string)g.kk.advg()]) ? r[(string)g.kk.advg()].ToString() : "";
            // Boolean fields parse text such as True or False, or a number where nonzero means
            // true, and default to false on DBNull.
            _customer.mo = !Information.IsDBNull(r[(string)g.kk.advh()]) ? Conversions.ToBoolean(r[(string)g.kk.advh()].ToString()) : false;
            _customer.mp = !Information.IsDBNull(r[(string)g.kk.advi()]) ? Conversions.ToBoolean(r[(string)g.kk.advi()].ToString()) : false;
            _customer.mq = !Information.IsDBNull(r[(string)g.kk.advj()]) ? Conversions.ToDecimal(r[(string)g.kk.advj()].ToString()) : 0m;
            _customer.E = !Information.IsDBNull(r[(string)g.kk.aatn()]) ? r[(string)g.kk.aatn()].ToString() : "";
            // Only the first column of this group is tested for existence. The other four are
            // assumed present whenever it is, and a missing one makes the DataRow indexer throw
            // ArgumentException.
            if (r.Table.Columns.Contains((string)g.kk.acpi()))
            {
                _customer.S = !Information.IsDBNull(r[(string)g.kk.acpi()]) ? Conversions.ToString(r[(string)g.kk.acpi()]) : "";
                _customer.mr = !Information.IsDBNull(r[(string)g.kk.acpk()]) ? Conversions.ToString(r[(string)g.kk.acpk()]) : "";
                _customer.X = !Information.IsDBNull(r[(string)g.kk.acpm()]) ? Conversions.ToString(r[(string)g.kk.acpm()]) : "";
                _customer.N = !Information.IsDBNull(r[(string)g.kk.acpo()]) ? Conversions.ToString(r[(string)g.kk.acpo()]) : "";
                _customer.A = !Information.IsDBNull(r[(string)g.kk.acpq()]) ? Conversions.ToString(r[(string)g.kk.acpq()]) : "";
            }
            else
            {
                // When that column is absent, all five fields are set to empty strings, so values
                // from a previously loaded row do not carry over.
                _customer.S = "";
                _customer.mr = "";
                _customer.X = "";
                _customer.N = "";
                _customer.A = "";
            }

            // A separate optional column is checked the same way and blanked when absent.
            if (r.Table.Columns.Contains((string)g.kk.aban()))
                _customer.j = !Information.IsDBNull(r[(string)g.kk.aban()]) ? Conversions.ToString(r[(string)g.kk.aban()]) : "";
            else
                _customer.j = "";
        }

		/// <summary>
		/// Index_Old is spliced into both command texts as its decimal string form.
		/// </summary>
		private void sub_del(int Index_Old)
		{
			try
			{
				{
					// Each call opens its own connection, which the finally block disposes whether
					// or not the commands succeed.
					var withBlock = new System.Data.SqlClient.SqlConnection(w.ac.ConnectionString1);
                    try
                    {
                        withBlock.Open();
                        var withBlock1 = withBlock.CreateCommand();
                        // Both commands share this transaction, so the second runs only if the
                        // first succeeded, and nothing is committed unless both do; disposing the
                        // connection with the transaction still open rolls it back.
                        withBlock1.Transaction = withBlock.BeginTransaction();
                        withBlock1.CommandText = (string)g.kk.yyl() + w.ac.TBL_CUSTDATA + (string)g.kk.aaqf() + Conversions.ToString(Index_Old) + (string)g.kk.yqa();
                        withBlock1.ExecuteNonQuery();
                        withBlock1.CommandText = (string)g.kk.yyl() + w.ac.TBL_PETDATA + (string)g.kk.aaqf() + Conversions.ToString(Index_Old) + (string)g.kk.yqa();
                        withBlock1.ExecuteNonQuery();
                        // Commit is reached only after both ExecuteNonQuery calls return.
                        withBlock1.Transaction.Commit();
                    }
                    finally
                    {
                        withBlock.Dispose();
                    }
				}
			}
			catch (System.Exception ex)
			{
				// Any exception from opening the connection, either command or the commit is
				// caught here, recorded and at once cleared through ProjectData, so the method
				// returns normally and the caller is not told whether the rows changed.
				Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex);
				Exception e = ex;
				Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
			}

		}

	}
	
}
