using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Data;
using System.Data.SqlClient;
using System.Text;
using w;

namespace EvviZo
{
    public partial class MDIParentStart : System.Windows.Forms.Form
    {
        private void Wn()
        {
            m_mac_or_ip_addr = EtcFunction.GetMacAddress();
            if (Operators.CompareString(m_mac_or_ip_addr, "", false) == 0)
            {
                m_mac_or_ip_addr = EtcFunction.GetIpAddress();
            }

            var nicknameTable = new DataTable();
            var adapter = new SqlDataAdapter(g.kk.ypv() + ac.TBL_PCNICKNAME + g.kk.advt() + EscapeSqlLiteral(m_mac_or_ip_addr) + g.kk.aapp(), ac.ConnectionString1);
            try
            {
                adapter.Fill(nicknameTable);
            }
            finally
            {
                adapter?.Dispose();
            }

            if (nicknameTable.Rows.Count > 0)
            {
                m_pc_nickname = Conversions.ToString(nicknameTable.Rows[0][(string)g.kk.yxr()]);
            }
            else
            {
                m_pc_nickname = EtcFunction.GetPcName();
            }

            EtcFunction.SetRegValue_System((string)g.kk.advs(), m_mac_or_ip_addr + g.kk.zae() + m_pc_nickname);

            var connection = new SqlConnection(ac.ConnectionString1);
            try
            {
                connection.Open();
                var command = connection.CreateCommand();
                var sql = new StringBuilder();

                command.CommandText = g.kk.yxz() + ac.TBL_PCNICKNAME + g.kk.aboh() + EscapeSqlLiteral(m_mac_or_ip_addr) + g.kk.aapp();
                if (Conversions.ToInteger(command.ExecuteScalar()) > 0)
                    sql.Append(g.kk.yyj() + ac.TBL_PCNICKNAME + g.kk.advu() + EscapeSqlLiteral(m_pc_nickname) + g.kk.advv() + EscapeSqlLiteral(m_mac_or_ip_addr) + g.kk.aapp());
                else
                {
                    sql.Append(g.kk.yyl() + ac.TBL_PCNICKNAME + g.kk.advw() + EscapeSqlLiteral(m_pc_nickname) + g.kk.aapp());
                    sql.Append(g.kk.zej() + ac.TBL_PCNICKNAME + g.kk.advx() + EscapeSqlLiteral(m_mac_or_ip_addr) + g.kk.abre() + EscapeSqlLiteral(m_pc_nickname) + g.kk.abrf());
                }

                try
                {
                    command.CommandText = g.kk.yyl() + ac.TBL_PCNICKNAME + g.kk.advy();
                    command.ExecuteNonQuery();
                    command.CommandText = sql.ToString();
                    command.ExecuteNonQuery();
                }
                catch (Exception ex)
                {
                    ProjectData.SetProjectError(ex);
                    ProjectData.ClearProjectError();
                }

                connection.Close();
            }
            finally
            {
                connection?.Dispose();
            }
        }

        private void Wk()
        {
            if (!EtcFunction.IsServerPC())
            {
                return;
            }

            var storedId = "";
            var readConnection = new SqlConnection(ac.ConnectionString1);
            try
            {
                readConnection.Open();
                var readCommand = readConnection.CreateCommand();
                try
                {
                    readCommand.CommandText = g.kk.advq() + ac.w9 + g.kk.yqa();
                    object value = readCommand.ExecuteScalar();
                    if (!Information.IsDBNull(value))
                    {
                        storedId = Conversions.ToString(readCommand.ExecuteScalar());
                    }
                }
                catch (Exception ex)
                {
                    ProjectData.SetProjectError(ex);
                    readConnection.Close();
                    ProjectData.ClearProjectError();
                    return;
                }

                readConnection.Close();
            }
            finally
            {
                readConnection?.Dispose();
            }

            string currentId = EtcFunction.GetMacAddress();
            if (Operators.CompareString(storedId, "", false) == 0)
            {
                var insertConnection = new SqlConnection(ac.ConnectionString1);
                try
                {
                    insertConnection.Open();
                    var insertCommand = insertConnection.CreateCommand();
                    try
                    {
                        insertCommand.CommandText = g.kk.yyj() + ac.w9 + g.kk.advr() + EscapeSqlLiteral(currentId) + g.kk.aapp();
                        insertCommand.ExecuteScalar();
                    }
                    catch (Exception ex)
                    {
                        ProjectData.SetProjectError(ex);
                        ProjectData.ClearProjectError();
                        return;
                    }

                    insertConnection.Close();
                }
                finally
                {
                    insertConnection?.Dispose();
                }

                return;
            }

            if (Operators.CompareString(currentId, storedId, false) != 0)
            {
                var updateConnection = new SqlConnection(ac.ConnectionString1);
                try
                {
                    updateConnection.Open();
                    var updateCommand = updateConnection.CreateCommand();
                    var sql = new StringBuilder();
                    try
                    {
                        sql.Append(g.kk.yyj() + ac.w9 + g.kk.advr() + EscapeSqlLiteral(currentId) + g.kk.aapp());
                        updateCommand.CommandText = sql.ToString();
                        updateCommand.ExecuteScalar();
                    }
                    catch (Exception ex)
                    {
                        ProjectData.SetProjectError(ex);
                        ProjectData.ClearProjectError();
                        return;
                    }

                    updateConnection.Close();
                }
                finally
                {
                    updateConnection?.Dispose();
                }
            }
        }

        internal void wl(string karteNo)
        {
            string rawKarteNo = karteNo;
            var separators = new char[] { '\0' };
            karteNo = rawKarteNo.TrimEnd(separators);
            if (!EtcFunction.ExistKarteNo(karteNo))
            {
                var connection = new SqlConnection(ac.ConnectionString1);
                try
                {
                    try
                    {
                        connection.Open();
                        var command = connection.CreateCommand();
                        command.CommandText = g.kk.advo() + ac.TBL_PETDATA + g.kk.advp();
                        karteNo = Conversions.ToString(command.ExecuteScalar());
                    }
                    catch (Exception ex)
                    {
                        ProjectData.SetProjectError(ex);
                        ProjectData.ClearProjectError();
                    }
                }
                finally
                {
                    connection?.Dispose();
                }
            }

            if (Operators.CompareString(karteNo, "", false) == 0)
            {
                return;
            }

            string fullKarteNo = karteNo;
            separators = new char[] { '-' };
            string custNo = fullKarteNo.Split(separators)[0];
            m_cust_no_selected = custNo;
            wa(custNo);
            wu(custNo);
            int first = 0;
            int last = checked(rjl.Count - 1);
            int index = first;
            for (; index <= last; index = checked(index + 1))
            {
                if (Operators.CompareString(rjl[index].aao, karteNo, false) == 0)
                {
                    rjm = rjl[index];
                    break;
                }
            }

            EtcFunction.c(rjm.w);
        }

        private void wa(string custNo)
        {
            var adapter = new SqlDataAdapter(g.kk.ypv() + ac.TBL_CUSTDATA + g.kk.aaqe() + EscapeSqlLiteral(custNo) + g.kk.ydw(), ac.ConnectionString1);
            var table = new DataTable();
            adapter.Fill(table);
            if (table.Rows.Count == 0)
            {
                return;
            }

            DataRow row = table.Select(g.kk.adtv() + EscapeSqlLiteral(custNo) + g.kk.ydw())[0];
            rjk.me = Conversions.ToInteger(row[(string)g.kk.aduu()].ToString());
            rjk.w = Conversions.ToInteger(row[(string)g.kk.abrv()].ToString());
            rjk.mf = row[(string)g.kk.aauf()].ToString();
            rjk.mg = row[(string)g.kk.abfh()].ToString();
            rjk.x = (!Information.IsDBNull(row[(string)g.kk.zqk()])) ? row[(string)g.kk.zqk()].ToString() : "";
            rjk.mh = (!Information.IsDBNull(row[(string)g.kk.zql()])) ? row[(string)g.kk.zql()].ToString() : "";
            rjk.g = (!Information.IsDBNull(row[(string)g.kk.aaug()])) ? row[(string)g.kk.aaug()].ToString() : "";
            rjk.c = (!Information.IsDBNull(row[(string)g.kk.aauh()])) ? row[(string)g.kk.aauh()].ToString() : "";
            rjk.F = (!Information.IsDBNull(row[(string)g.kk.abdm()])) ? row[(string)g.kk.abdm()].ToString().Replace((string)g.kk.xtr(), "") : "";
            rjk.b = (!Information.IsDBNull(row[(string)g.kk.aaui()])) ? row[(string)g.kk.aaui()].ToString() : "";
            rjk.Q = (!Information.IsDBNull(row[(string)g.kk.aauj()])) ? row[(string)g.kk.aauj()].ToString() : "";
            rjk.mi = (!Information.IsDBNull(row[(string)g.kk.aauk()])) ? row[(string)g.kk.aauk()].ToString() : "";
            rjk.W = (!Information.IsDBNull(row[(string)g.kk.aduv()])) ? row[(string)g.kk.aduv()].ToString() : "";
            rjk.h = (!Information.IsDBNull(row[(string)g.kk.adie()])) ? row[(string)g.kk.adie()].ToString() : "";
            rjk.e = (!Information.IsDBNull(row[(string)g.kk.aaul()])) ? row[(string)g.kk.aaul()].ToString() : "";
            rjk.mj = (!Information.IsDBNull(row[(string)g.kk.aduw()])) ? row[(string)g.kk.aduw()].ToString() : "";
            rjk.v = (!Information.IsDBNull(row[(string)g.kk.adif()])) ? row[(string)g.kk.adif()].ToString() : "";
            rjk.G = (!Information.IsDBNull(row[(string)g.kk.aaum()])) ? row[(string)g.kk.aaum()].ToString() : "";
            rjk.H = (!Information.IsDBNull(row[(string)g.kk.adux()])) ? row[(string)g.kk.adux()].ToString() : "";
            rjk.r = (!Information.IsDBNull(row[(string)g.kk.adig()])) ? row[(string)g.kk.adig()].ToString() : "";
            rjk.z = (!Information.IsDBNull(row[(string)g.kk.aaun()])) ? row[(string)g.kk.aaun()].ToString() : "";
            rjk.q = (!Information.IsDBNull(row[(string)g.kk.aduy()])) ? row[(string)g.kk.aduy()].ToString() : "";
            rjk.K = (!Information.IsDBNull(row[(string)g.kk.adih()])) ? row[(string)g.kk.adih()].ToString() : "";
            rjk.mk = (!Information.IsDBNull(row[(string)g.kk.aduz()])) ? Conversions.ToDecimal(row[(string)g.kk.aduz()].ToString()) : 0m;
            rjk.ml = (!Information.IsDBNull(row[(string)g.kk.adva()])) ? Conversions.ToDecimal(row[(string)g.kk.adva()].ToString()) : 0m;
            rjk.s = (!Information.IsDBNull(row[(string)g.kk.advb()])) ? row[(string)g.kk.advb()].ToString() : "";
            rjk.d = (!Information.IsDBNull(row[(string)g.kk.advc()])) ? row[(string)g.kk.advc()].ToString() : "";
            rjk.y = (!Information.IsDBNull(row[(string)g.kk.advd()])) ? row[(string)g.kk.advd()].ToString() : "";
            rjk.mn = (!Information.IsDBNull(row[(string)g.kk.adve()])) ? row[(string)g.kk.adve()].ToString() : "";
            rjk.t = (!Information.IsDBNull(row[(string)g.kk.advf()])) ? row[(string)g.kk.advf()].ToString() : "";
            rjk.M = (!Information.IsDBNull(row[(string)g.kk.advg()])) ? row[(string)g.kk.advg()].ToString() : "";
            rjk.mo = (!Information.IsDBNull(row[(string)g.kk.advh()])) ? Conversions.ToBoolean(row[(string)g.kk.advh()].ToString()) : false;
            rjk.mp = (!Information.IsDBNull(row[(string)g.kk.advi()])) ? Conversions.ToBoolean(row[(string)g.kk.advi()].ToString()) : false;
            rjk.mq = (!Information.IsDBNull(row[(string)g.kk.advj()])) ? Conversions.ToDecimal(row[(string)g.kk.advj()].ToString()) : 0m;
            rjk.E = (!Information.IsDBNull(row[(string)g.kk.aatn()])) ? row[(string)g.kk.aatn()].ToString() : "";
            if (row.Table.Columns.Contains((string)g.kk.acpi()))
            {
                rjk.S = (!Information.IsDBNull(row[(string)g.kk.acpi()])) ? Conversions.ToString(row[(string)g.kk.acpi()]) : "";
                rjk.mr = (!Information.IsDBNull(row[(string)g.kk.acpk()])) ? Conversions.ToString(row[(string)g.kk.acpk()]) : "";
                rjk.X = (!Information.IsDBNull(row[(string)g.kk.acpm()])) ? Conversions.ToString(row[(string)g.kk.acpm()]) : "";
                rjk.N = (!Information.IsDBNull(row[(string)g.kk.acpo()])) ? Conversions.ToString(row[(string)g.kk.acpo()]) : "";
            }
            else
            {
                rjk.S = "";
                rjk.mr = "";
                rjk.X = "";
                rjk.N = "";
            }

            if (row.Table.Columns.Contains((string)g.kk.aban()))
            {
                rjk.j = (!Information.IsDBNull(row[(string)g.kk.aban()])) ? Conversions.ToString(row[(string)g.kk.aban()]) : "";
            }
            else
            {
                rjk.j = "";
            }

            rjk.mt = (!Information.IsDBNull(row[(string)g.kk.adim()])) ? Conversions.ToString(row[(string)g.kk.adim()]) : "";
            rjk.mu = (!Information.IsDBNull(row[(string)g.kk.advk()])) ? Conversions.ToString(row[(string)g.kk.advk()]) : "";
            rjk.J = (!Information.IsDBNull(row[(string)g.kk.adii()])) ? Conversions.ToString(row[(string)g.kk.adii()]) : "";
            rjk.V = (!Information.IsDBNull(row[(string)g.kk.adin()])) ? Conversions.ToString(row[(string)g.kk.adin()]) : "";
            rjk.D = (!Information.IsDBNull(row[(string)g.kk.advl()])) ? Conversions.ToString(row[(string)g.kk.advl()]) : "";
            rjk.R = (!Information.IsDBNull(row[(string)g.kk.adij()])) ? Conversions.ToString(row[(string)g.kk.adij()]) : "";
            rjk.mv = (!Information.IsDBNull(row[(string)g.kk.adio()])) ? Conversions.ToString(row[(string)g.kk.adio()]) : "";
            rjk.T = (!Information.IsDBNull(row[(string)g.kk.advm()])) ? Conversions.ToString(row[(string)g.kk.advm()]) : "";
            rjk.O = (!Information.IsDBNull(row[(string)g.kk.adik()])) ? Conversions.ToString(row[(string)g.kk.adik()]) : "";
            rjk.L = (!Information.IsDBNull(row[(string)g.kk.adip()])) ? Conversions.ToString(row[(string)g.kk.adip()]) : "";
            rjk.B = (!Information.IsDBNull(row[(string)g.kk.advn()])) ? Conversions.ToString(row[(string)g.kk.advn()]) : "";
            rjk.U = (!Information.IsDBNull(row[(string)g.kk.adil()])) ? Conversions.ToString(row[(string)g.kk.adil()]) : "";
        }
    }
}
