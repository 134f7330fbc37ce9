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
        private void RegisterPcNickname()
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

        private void StoreServerMachineId()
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

        internal void SelectKarte(string karteNo)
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
            LoadCustomerRecord(custNo);
            RoleInfoCreate(custNo);
            int first = 0;
            int last = checked(_sessionEntries.Count - 1);
            int index = first;
            for (; index <= last; index = checked(index + 1))
            {
                if (Operators.CompareString(_sessionEntries[index].aao, karteNo, false) == 0)
                {
                    _currentEntry = _sessionEntries[index];
                    break;
                }
            }

            EtcFunction.c(_currentEntry.w);
        }

        private void LoadCustomerRecord(string custNo)
        {
            var adapter = new SqlDataAdapter(g.kk.ypv() + ac.TBL_CUSTDATA + g.kk.aaqe() + EscapeSqlLiteral(custNo) + g.kk.ydw(), ac.ConnectionString1);
            var table = new DataTable();
            adapter.Fill(table);
            if (table.Rows.Count == 0)
            {
                return;
            }

            DataRow row = table.Select(g.kk.adtv() + EscapeSqlLiteral(custNo) + g.kk.ydw())[0];
            _session.me = Conversions.ToInteger(row[(string)g.kk.aduu()].ToString());
            _session.w = Conversions.ToInteger(row[(string)g.kk.abrv()].ToString());
            _session.mf = row[(string)g.kk.aauf()].ToString();
            _session.mg = row[(string)g.kk.abfh()].ToString();
            _session.x = (!Information.IsDBNull(row[(string)g.kk.zqk()])) ? row[(string)g.kk.zqk()].ToString() : "";
            _session.mh = (!Information.IsDBNull(row[(string)g.kk.zql()])) ? row[(string)g.kk.zql()].ToString() : "";
            _session.g = (!Information.IsDBNull(row[(string)g.kk.aaug()])) ? row[(string)g.kk.aaug()].ToString() : "";
            _session.c = (!Information.IsDBNull(row[(string)g.kk.aauh()])) ? row[(string)g.kk.aauh()].ToString() : "";
            _session.F = (!Information.IsDBNull(row[(string)g.kk.abdm()])) ? row[(string)g.kk.abdm()].ToString().Replace((string)g.kk.xtr(), "") : "";
            _session.b = (!Information.IsDBNull(row[(string)g.kk.aaui()])) ? row[(string)g.kk.aaui()].ToString() : "";
            _session.Q = (!Information.IsDBNull(row[(string)g.kk.aauj()])) ? row[(string)g.kk.aauj()].ToString() : "";
            _session.mi = (!Information.IsDBNull(row[(string)g.kk.aauk()])) ? row[(string)g.kk.aauk()].ToString() : "";
            _session.W = (!Information.IsDBNull(row[(string)g.kk.aduv()])) ? row[(string)g.kk.aduv()].ToString() : "";
            _session.h = (!Information.IsDBNull(row[(string)g.kk.adie()])) ? row[(string)g.kk.adie()].ToString() : "";
            _session.e = (!Information.IsDBNull(row[(string)g.kk.aaul()])) ? row[(string)g.kk.aaul()].ToString() : "";
            _session.mj = (!Information.IsDBNull(row[(string)g.kk.aduw()])) ? row[(string)g.kk.aduw()].ToString() : "";
            _session.v = (!Information.IsDBNull(row[(string)g.kk.adif()])) ? row[(string)g.kk.adif()].ToString() : "";
            _session.G = (!Information.IsDBNull(row[(string)g.kk.aaum()])) ? row[(string)g.kk.aaum()].ToString() : "";
            _session.H = (!Information.IsDBNull(row[(string)g.kk.adux()])) ? row[(string)g.kk.adux()].ToString() : "";
            _session.r = (!Information.IsDBNull(row[(string)g.kk.adig()])) ? row[(string)g.kk.adig()].ToString() : "";
            _session.z = (!Information.IsDBNull(row[(string)g.kk.aaun()])) ? row[(string)g.kk.aaun()].ToString() : "";
            _session.q = (!Information.IsDBNull(row[(string)g.kk.aduy()])) ? row[(string)g.kk.aduy()].ToString() : "";
            _session.K = (!Information.IsDBNull(row[(string)g.kk.adih()])) ? row[(string)g.kk.adih()].ToString() : "";
            _session.mk = (!Information.IsDBNull(row[(string)g.kk.aduz()])) ? Conversions.ToDecimal(row[(string)g.kk.aduz()].ToString()) : 0m;
            _session.ml = (!Information.IsDBNull(row[(string)g.kk.adva()])) ? Conversions.ToDecimal(row[(string)g.kk.adva()].ToString()) : 0m;
            _session.s = (!Information.IsDBNull(row[(string)g.kk.advb()])) ? row[(string)g.kk.advb()].ToString() : "";
            _session.d = (!Information.IsDBNull(row[(string)g.kk.advc()])) ? row[(string)g.kk.advc()].ToString() : "";
            _session.y = (!Information.IsDBNull(row[(string)g.kk.advd()])) ? row[(string)g.kk.advd()].ToString() : "";
            _session.mn = (!Information.IsDBNull(row[(string)g.kk.adve()])) ? row[(string)g.kk.adve()].ToString() : "";
            _session.t = (!Information.IsDBNull(row[(string)g.kk.advf()])) ? row[(string)g.kk.advf()].ToString() : "";
            _session.M = (!Information.IsDBNull(row[(string)g.kk.advg()])) ? row[(string)g.kk.advg()].ToString() : "";
            _session.mo = (!Information.IsDBNull(row[(string)g.kk.advh()])) ? Conversions.ToBoolean(row[(string)g.kk.advh()].ToString()) : false;
            _session.mp = (!Information.IsDBNull(row[(string)g.kk.advi()])) ? Conversions.ToBoolean(row[(string)g.kk.advi()].ToString()) : false;
            _session.mq = (!Information.IsDBNull(row[(string)g.kk.advj()])) ? Conversions.ToDecimal(row[(string)g.kk.advj()].ToString()) : 0m;
            _session.E = (!Information.IsDBNull(row[(string)g.kk.aatn()])) ? row[(string)g.kk.aatn()].ToString() : "";
            if (row.Table.Columns.Contains((string)g.kk.acpi()))
            {
                _session.S = (!Information.IsDBNull(row[(string)g.kk.acpi()])) ? Conversions.ToString(row[(string)g.kk.acpi()]) : "";
                _session.mr = (!Information.IsDBNull(row[(string)g.kk.acpk()])) ? Conversions.ToString(row[(string)g.kk.acpk()]) : "";
                _session.X = (!Information.IsDBNull(row[(string)g.kk.acpm()])) ? Conversions.ToString(row[(string)g.kk.acpm()]) : "";
                _session.N = (!Information.IsDBNull(row[(string)g.kk.acpo()])) ? Conversions.ToString(row[(string)g.kk.acpo()]) : "";
            }
            else
            {
                _session.S = "";
                _session.mr = "";
                _session.X = "";
                _session.N = "";
            }

            if (row.Table.Columns.Contains((string)g.kk.aban()))
            {
                _session.j = (!Information.IsDBNull(row[(string)g.kk.aban()])) ? Conversions.ToString(row[(string)g.kk.aban()]) : "";
            }
            else
            {
                _session.j = "";
            }

            _session.mt = (!Information.IsDBNull(row[(string)g.kk.adim()])) ? Conversions.ToString(row[(string)g.kk.adim()]) : "";
            _session.mu = (!Information.IsDBNull(row[(string)g.kk.advk()])) ? Conversions.ToString(row[(string)g.kk.advk()]) : "";
            _session.J = (!Information.IsDBNull(row[(string)g.kk.adii()])) ? Conversions.ToString(row[(string)g.kk.adii()]) : "";
            _session.V = (!Information.IsDBNull(row[(string)g.kk.adin()])) ? Conversions.ToString(row[(string)g.kk.adin()]) : "";
            _session.D = (!Information.IsDBNull(row[(string)g.kk.advl()])) ? Conversions.ToString(row[(string)g.kk.advl()]) : "";
            _session.R = (!Information.IsDBNull(row[(string)g.kk.adij()])) ? Conversions.ToString(row[(string)g.kk.adij()]) : "";
            _session.mv = (!Information.IsDBNull(row[(string)g.kk.adio()])) ? Conversions.ToString(row[(string)g.kk.adio()]) : "";
            _session.T = (!Information.IsDBNull(row[(string)g.kk.advm()])) ? Conversions.ToString(row[(string)g.kk.advm()]) : "";
            _session.O = (!Information.IsDBNull(row[(string)g.kk.adik()])) ? Conversions.ToString(row[(string)g.kk.adik()]) : "";
            _session.L = (!Information.IsDBNull(row[(string)g.kk.adip()])) ? Conversions.ToString(row[(string)g.kk.adip()]) : "";
            _session.B = (!Information.IsDBNull(row[(string)g.kk.advn()])) ? Conversions.ToString(row[(string)g.kk.advn()]) : "";
            _session.U = (!Information.IsDBNull(row[(string)g.kk.adil()])) ? Conversions.ToString(row[(string)g.kk.adil()]) : "";
        }
    }
}
