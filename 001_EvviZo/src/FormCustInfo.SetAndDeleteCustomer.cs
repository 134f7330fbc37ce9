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
            nqt.me = Conversions.ToInteger(r[(string)g.kk.aduu()].ToString());
            nqt.w = Conversions.ToInteger(r[(string)g.kk.abrv()].ToString());
            nqt.mf = r[(string)g.kk.aauf()].ToString();
            nqt.mg = r[(string)g.kk.abfh()].ToString();
            nqt.x = !Information.IsDBNull(r[(string)g.kk.zqk()]) ? r[(string)g.kk.zqk()].ToString() : "";
            nqt.mh = !Information.IsDBNull(r[(string)g.kk.zql()]) ? r[(string)g.kk.zql()].ToString() : "";
            nqt.g = !Information.IsDBNull(r[(string)g.kk.aaug()]) ? r[(string)g.kk.aaug()].ToString() : "";
            nqt.c = !Information.IsDBNull(r[(string)g.kk.aauh()]) ? r[(string)g.kk.aauh()].ToString() : "";
            nqt.F = !Information.IsDBNull(r[(string)g.kk.abdm()]) ? r[(string)g.kk.abdm()].ToString().Replace((string)g.kk.xtr(), "") : "";
            nqt.b = !Information.IsDBNull(r[(string)g.kk.aaui()]) ? r[(string)g.kk.aaui()].ToString() : "";
            nqt.Q = !Information.IsDBNull(r[(string)g.kk.aauj()]) ? r[(string)g.kk.aauj()].ToString() : "";
            nqt.mi = !Information.IsDBNull(r[(string)g.kk.aauk()]) ? r[(string)g.kk.aauk()].ToString() : "";
            nqt.W = !Information.IsDBNull(r[(string)g.kk.aduv()]) ? r[(string)g.kk.aduv()].ToString() : "";
            nqt.h = !Information.IsDBNull(r[(string)g.kk.adie()]) ? r[(string)g.kk.adie()].ToString() : "";
            nqt.e = !Information.IsDBNull(r[(string)g.kk.aaul()]) ? r[(string)g.kk.aaul()].ToString() : "";
            nqt.mj = !Information.IsDBNull(r[(string)g.kk.aduw()]) ? r[(string)g.kk.aduw()].ToString() : "";
            nqt.v = !Information.IsDBNull(r[(string)g.kk.adif()]) ? r[(string)g.kk.adif()].ToString() : "";
            nqt.G = !Information.IsDBNull(r[(string)g.kk.aaum()]) ? r[(string)g.kk.aaum()].ToString() : "";
            nqt.H = !Information.IsDBNull(r[(string)g.kk.adux()]) ? r[(string)g.kk.adux()].ToString() : "";
            nqt.r = !Information.IsDBNull(r[(string)g.kk.adig()]) ? r[(string)g.kk.adig()].ToString() : "";
            nqt.z = !Information.IsDBNull(r[(string)g.kk.aaun()]) ? r[(string)g.kk.aaun()].ToString() : "";
            nqt.q = !Information.IsDBNull(r[(string)g.kk.aduy()]) ? r[(string)g.kk.aduy()].ToString() : "";
            nqt.K = !Information.IsDBNull(r[(string)g.kk.adih()]) ? r[(string)g.kk.adih()].ToString() : "";
            nqt.mt = !Information.IsDBNull(r[(string)g.kk.adim()]) ? Conversions.ToString(r[(string)g.kk.adim()]) : "";
            nqt.mu = !Information.IsDBNull(r[(string)g.kk.advk()]) ? Conversions.ToString(r[(string)g.kk.advk()]) : "";
            nqt.J = !Information.IsDBNull(r[(string)g.kk.adii()]) ? Conversions.ToString(r[(string)g.kk.adii()]) : "";
            nqt.V = !Information.IsDBNull(r[(string)g.kk.adin()]) ? Conversions.ToString(r[(string)g.kk.adin()]) : "";
            nqt.D = !Information.IsDBNull(r[(string)g.kk.advl()]) ? Conversions.ToString(r[(string)g.kk.advl()]) : "";
            nqt.R = !Information.IsDBNull(r[(string)g.kk.adij()]) ? Conversions.ToString(r[(string)g.kk.adij()]) : "";
            nqt.mv = !Information.IsDBNull(r[(string)g.kk.adio()]) ? Conversions.ToString(r[(string)g.kk.adio()]) : "";
            nqt.T = !Information.IsDBNull(r[(string)g.kk.advm()]) ? Conversions.ToString(r[(string)g.kk.advm()]) : "";
            nqt.O = !Information.IsDBNull(r[(string)g.kk.adik()]) ? Conversions.ToString(r[(string)g.kk.adik()]) : "";
            nqt.L = !Information.IsDBNull(r[(string)g.kk.adip()]) ? Conversions.ToString(r[(string)g.kk.adip()]) : "";
            nqt.B = !Information.IsDBNull(r[(string)g.kk.advn()]) ? Conversions.ToString(r[(string)g.kk.advn()]) : "";
            nqt.U = !Information.IsDBNull(r[(string)g.kk.adil()]) ? Conversions.ToString(r[(string)g.kk.adil()]) : "";
            nqt.mk = !Information.IsDBNull(r[(string)g.kk.aduz()]) ? Conversions.ToDecimal(r[(string)g.kk.aduz()].ToString()) : 0m;
            nqt.ml = !Information.IsDBNull(r[(string)g.kk.adva()]) ? Conversions.ToDecimal(r[(string)g.kk.adva()].ToString()) : 0m;
            nqt.s = !Information.IsDBNull(r[(string)g.kk.advb()]) ? r[(string)g.kk.advb()].ToString() : "";
            nqt.d = !Information.IsDBNull(r[(string)g.kk.advc()]) ? r[(string)g.kk.advc()].ToString() : "";
            nqt.y = !Information.IsDBNull(r[(string)g.kk.advd()]) ? r[(string)g.kk.advd()].ToString() : "";
            nqt.mn = !Information.IsDBNull(r[(string)g.kk.adve()]) ? r[(string)g.kk.adve()].ToString() : "";
            nqt.t = !Information.IsDBNull(r[(string)g.kk.advf()]) ? r[(string)g.kk.advf()].ToString() : "";
            nqt.M = !Information.IsDBNull(r[(string)g.kk.advg()]) ? r[(string)g.kk.advg()].ToString() : "";
            nqt.mo = !Information.IsDBNull(r[(string)g.kk.advh()]) ? Conversions.ToBoolean(r[(string)g.kk.advh()].ToString()) : false;
            nqt.mp = !Information.IsDBNull(r[(string)g.kk.advi()]) ? Conversions.ToBoolean(r[(string)g.kk.advi()].ToString()) : false;
            nqt.mq = !Information.IsDBNull(r[(string)g.kk.advj()]) ? Conversions.ToDecimal(r[(string)g.kk.advj()].ToString()) : 0m;
            nqt.E = !Information.IsDBNull(r[(string)g.kk.aatn()]) ? r[(string)g.kk.aatn()].ToString() : "";
            if (r.Table.Columns.Contains((string)g.kk.acpi()))
            {
                nqt.S = !Information.IsDBNull(r[(string)g.kk.acpi()]) ? Conversions.ToString(r[(string)g.kk.acpi()]) : "";
                nqt.mr = !Information.IsDBNull(r[(string)g.kk.acpk()]) ? Conversions.ToString(r[(string)g.kk.acpk()]) : "";
                nqt.X = !Information.IsDBNull(r[(string)g.kk.acpm()]) ? Conversions.ToString(r[(string)g.kk.acpm()]) : "";
                nqt.N = !Information.IsDBNull(r[(string)g.kk.acpo()]) ? Conversions.ToString(r[(string)g.kk.acpo()]) : "";
                nqt.A = !Information.IsDBNull(r[(string)g.kk.acpq()]) ? Conversions.ToString(r[(string)g.kk.acpq()]) : "";
            }
            else
            {
                nqt.S = "";
                nqt.mr = "";
                nqt.X = "";
                nqt.N = "";
                nqt.A = "";
            }

            if (r.Table.Columns.Contains((string)g.kk.aban()))
                nqt.j = !Information.IsDBNull(r[(string)g.kk.aban()]) ? Conversions.ToString(r[(string)g.kk.aban()]) : "";
            else
                nqt.j = "";
        }

		private void sub_del(int Index_Old)
		{
			try
			{
				{
					var withBlock = new System.Data.SqlClient.SqlConnection(w.ac.ConnectionString1);
                    try
                    {
                        withBlock.Open();
                        var withBlock1 = withBlock.CreateCommand();
                        withBlock1.Transaction = withBlock.BeginTransaction();
                        withBlock1.CommandText = (string)g.kk.yyl() + w.ac.TBL_CUSTDATA + (string)g.kk.aaqf() + Conversions.ToString(Index_Old) + (string)g.kk.yqa();
                        withBlock1.ExecuteNonQuery();
                        withBlock1.CommandText = (string)g.kk.yyl() + w.ac.TBL_PETDATA + (string)g.kk.aaqf() + Conversions.ToString(Index_Old) + (string)g.kk.yqa();
                        withBlock1.ExecuteNonQuery();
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
				Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex);
				Exception e = ex;
				Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
			}

		}

	}
	
}
