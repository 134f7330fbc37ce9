/*
 * Static helpers shared by the application's forms. One notice window and one wait window are kept
 * in the shared fields frm_notice and frm_wait, and each show method replaces or reuses that
 * single instance. Registry values are read and written under paths built from ac.REG_PATH. A
 * group of methods query and delete spec-lock rows through ac.ConnectionString1, and CheckSpecLock
 * offers a dialog that can release a lock. Other methods derive tax portions and rounded amounts
 * from ClinicSettings, rewrite one field of a stored field list, and map category, sex and
 * life-stage values to text. Several database helpers record and then clear exceptions, so callers
 * see only a default result.
 */
using System;
using System.Data;
using System.Drawing;
using System.Net;
using System.Net.Sockets;
using System.Threading;
using System.Windows.Forms;
using System.Data.SqlClient;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

#pragma warning disable IDE0044, RCS1213

namespace w
{
    internal partial class EtcFunction
    {
        internal partial class Impl
        {
            /// <summary>
            /// Shows a notice centred on owner. EraseNotice runs before frm_notice is replaced, and
            /// the new notice gets the message and a screen point.
            /// </summary>
            internal static void ShowCenteredNotice(string message, Form owner)
            {
                EraseNotice();
                // The centre is half the owner's outer Width and Height, rounded by Math.Round's
                // default to-even rule. A width of 801 gives 400.5, which rounds to 400; a width
                // of 803 gives 401.5, which rounds to 402. PointToScreen then converts that point
                // to screen coordinates.
                frm_notice = new EvviZo.FormNotice(message, owner.PointToScreen(new Point(checked((int)Math.Round(owner.Width / 2.0)), checked((int)Math.Round(owner.Height / 2.0)))));
                frm_notice.Show();
                // Show activates the new notice, so the owner is activated again to take keyboard
                // focus back.
                owner.Activate();
            }

            /// <summary>
            /// Same placement as the two-argument overload; the three extra integers are passed
            /// unchanged to the FormNotice constructor.
            /// </summary>
            internal static void ShowCenteredNotice(string message, Form owner, int value1, int value2, int value3)
            {
                EraseNotice();
                frm_notice = new EvviZo.FormNotice(message, owner.PointToScreen(new Point(checked((int)Math.Round(owner.Width / 2.0)), checked((int)Math.Round(owner.Height / 2.0)))), value1, value2, value3);
                frm_notice.Show();
                owner.Activate();
            }

            /// <summary>
            /// Calling this when no notice is open does nothing. Setting the field to null
            /// afterwards means a repeat call, or a later ShowCenteredNotice, never touches a
            /// disposed form.
            /// </summary>
            internal static void CloseNotice()
            {
                if (frm_notice is not null)
                {
                    frm_notice.Close();
                    frm_notice.Dispose();
                    frm_notice = null;
                }
            }

            /// <summary>
            /// A null message or owner returns without showing anything. While a wait form already
            /// exists, later calls are ignored, so the first message stays on screen until
            /// CloseWaitForm.
            /// </summary>
            internal static void ShowWaitForm(string message, Form owner)
            {
                if (message is null || owner is null)
                    return;
                if (frm_wait is null)
                {
                    frm_wait = new ProgressForm(message, owner);
                    frm_wait.Show();
                    // Update paints the form at once. Without it the window can stay blank while
                    // the calling UI thread is busy with the work being waited on.
                    frm_wait.Update();
                }
            }

            internal static void CloseWaitForm()
            {
                if (frm_wait is not null)
                {
                    frm_wait.Close();
                    frm_wait.Dispose();
                    frm_wait = null;
                }
            }

            /// <summary>
            /// Reads a value under ac.REG_PATH plus kk.abon(). Registry.GetValue returns
            /// defaultValue when the name is absent and null when the key itself is missing, so the
            /// null-coalescing covers both cases. Non-string data comes back through ToString; a
            /// DWORD of 5, for example, becomes "5".
            /// </summary>
            internal static string ReadRegistryValue(string name, string defaultValue)
            {
                string Key = ac.REG_PATH + (string)global::g.kk.abon();
                var RegName = Microsoft.Win32.Registry.GetValue(Key, name, defaultValue)?.ToString() ?? defaultValue;
                return RegName;
            }

            /// <summary>
            /// Like ReadRegistryValue, except the key is ac.REG_PATH plus kk.xpx() plus the
            /// caller's subKey, joined with no separator added here.
            /// </summary>
            internal static string ReadRegistrySubKeyValue(string subKey, string name, string defaultValue)
            {
                string Key = ac.REG_PATH + (string)global::g.kk.xpx() + subKey;
                var RegName = Microsoft.Win32.Registry.GetValue(Key, name, defaultValue)?.ToString() ?? defaultValue;
                return RegName;
            }

            /// <summary>
            /// keyName must be a full key path beginning with a registry root name, or
            /// Registry.GetValue throws ArgumentException.
            /// </summary>
            internal static string ReadRegistryKeyValue(string keyName, string name, string defaultValue)
            {
                string Key = keyName;
                var RegName = Microsoft.Win32.Registry.GetValue(Key, name, defaultValue)?.ToString() ?? defaultValue;
                return RegName;
            }

            /// <summary>
            /// Registry.SetValue creates the key if it is missing and stores the value as a string,
            /// which pairs with ReadRegistryValue's path.
            /// </summary>
            internal static void WriteRegistryValue(string name, string value)
            {
                string Key = ac.REG_PATH + (string)global::g.kk.abon();
                Microsoft.Win32.Registry.SetValue(Key, name, value);
            }

            /// <summary>
            /// Writes under the same path that ReadRegistrySubKeyValue reads, so a value written
            /// with a given subKey and name reads back through that method.
            /// </summary>
            internal static void WriteRegistrySubKeyValue(string subKey, string name, string value)
            {
                string Key = ac.REG_PATH + (string)global::g.kk.xpx() + subKey;
                Microsoft.Win32.Registry.SetValue(Key, name, value);
            }

            /// <summary>
            /// Blocks the UI thread for about 600 ms. Update is needed after each toggle because
            /// the sleeps stop the message loop, so the change would not otherwise be painted.
            /// </summary>
            internal static void BlinkLabel(Label label)
            {
                label.Visible = !label.Visible;
                label.Update();
                Thread.Sleep(200);
                label.Visible = !label.Visible;
                label.Update();
                Thread.Sleep(200);
                label.Visible = !label.Visible;
                label.Update();
                Thread.Sleep(200);
                // Three toggles leave the label inverted, so the final assignment forces it
                // visible whatever its starting state. A hidden label ends up shown.
                label.Visible = true;
            }

            /// <summary>
            /// All labels are toggled first and then repainted, so they change together rather than
            /// one after another. A null array or a null element throws.
            /// </summary>
            internal static void BlinkLabels(Label[] labels)
            {
                foreach (Label label in labels)
                    label.Visible = !label.Visible;
                foreach (Label label in labels)
                    label.Update();
                Thread.Sleep(200);
                foreach (Label label in labels)
                    label.Visible = !label.Visible;
                foreach (Label label in labels)
                    label.Update();
                Thread.Sleep(200);
                foreach (Label label in labels)
                    label.Visible = !label.Visible;
                foreach (Label label in labels)
                    label.Update();
                Thread.Sleep(200);
                foreach (Label label in labels)
                    label.Visible = true;
            }

            /// <summary>
            /// Size is applied in both branches. Without an owner the window system centres the
            /// form; with an owner the position is computed by hand.
            /// </summary>
            internal static void CenterOnOwner(Form form, int width, int height)
            {
                if (form.Owner is null)
                {
                    form.StartPosition = FormStartPosition.CenterScreen;
                    form.Size = new Size(width, height);
                }
                else
                {
                    form.StartPosition = FormStartPosition.Manual;
                    form.Size = new Size(width, height);
                    // Integer division centres the form on the owner's outer bounds. An owner at
                    // (100, 50) sized 800×600 and a form of 400×300 give (300, 200). A form wider
                    // than its owner gets a negative offset: width 1000 gives 100 + (800 − 1000) /
                    // 2 = 0. Checked arithmetic throws OverflowException instead of wrapping.
                    form.Location = new Point(checked(form.Owner.Location.X + (form.Owner.Width - width) / 2), checked(form.Owner.Location.Y + (form.Owner.Height - height) / 2));
                }
            }

            /// <summary>
            /// Returns kk.abol() unless DNS lists an IPv4 address for this host. DNS failures from
            /// GetHostEntry propagate to the caller.
            /// </summary>
            internal static string GetLocalIPv4Address()
            {
                string As = (string)global::g.kk.abol();
                string hostName = Dns.GetHostName();
                var hostEntry = Dns.GetHostEntry(hostName);
                checked
                {
                    // Only the first InterNetwork address in the order DNS returns them is used;
                    // IPv6 entries are skipped.
                    foreach (var ipaddress in hostEntry.AddressList)
                    {
                        if (ipaddress.AddressFamily == AddressFamily.InterNetwork)
                        {
                            As = ipaddress.ToString();
                            break;
                        }
                    }
                    return As;
                }
            }

            /// <summary>
            /// True when the lock query for this id and address returns at least one row. The data
            /// adapter opens and closes its own connection, and query errors propagate.
            /// </summary>
            internal static bool IsSpecLockedByOthers(int id, string address)
            {
                bool returnValue = true;
                checked
                {
                    // An id of -1 answers false without touching the database.
                    if (id == -1)
                        return false;
                    // Single quotes in the address are doubled so an apostrophe stays inside the
                    // SQL string literal. A null address adds nothing to the text. This query
                    // differs from IsSpecLockedBy only in the kk.abod() fragment after the id.
                    var sqlAdp = new SqlDataAdapter((string)global::g.kk.ypv() + ac.TBL_SPEC_LOCK + (string)global::g.kk.yxq() + Conversions.ToString(id) + (string)global::g.kk.abod() + address?.Replace("'", "''") + (string)global::g.kk.aapp(), ac.ConnectionString1);
                    var dt = new DataTable();
                    sqlAdp.Fill(dt);
                    returnValue = dt.Rows.Count > 0;
                    return returnValue;
                }
            }

            /// <summary>
            /// Same query shape as IsSpecLockedByOthers but with the kk.abny() fragment, which
            /// DeleteOwnSpecLock also uses. An id of -1 again returns false.
            /// </summary>
            internal static bool IsSpecLockedBy(int id, string address)
            {
                bool returnValue = true;
                checked
                {
                    if (id == -1)
                        return false;
                    var sqlAdp = new SqlDataAdapter((string)global::g.kk.ypv() + ac.TBL_SPEC_LOCK + (string)global::g.kk.yxq() + Conversions.ToString(id) + (string)global::g.kk.abny() + address?.Replace("'", "''") + (string)global::g.kk.aapp(), ac.ConnectionString1);
                    var dt = new DataTable();
                    sqlAdp.Fill(dt);
                    returnValue = dt.Rows.Count > 0;
                    return returnValue;
                }
            }

            /// <summary>
            /// There is no -1 guard here, so any id is queried. When a row exists, its kk.yxr()
            /// column is shown in a modal DialogSpecLock owned by MDIParentStart.
            /// </summary>
            internal static void CheckSpecLock(int id)
            {
                checked
                {
                    var sqlAdp = new SqlDataAdapter((string)global::g.kk.ypv() + ac.TBL_SPEC_LOCK + (string)global::g.kk.yxq() + Conversions.ToString(id), ac.ConnectionString1);
                    var dt = new DataTable();
                    sqlAdp.Fill(dt);
                    if (dt.Rows.Count > 0)
                    {
                        string @str = Conversions.ToString(dt.Rows[0][(string)global::g.kk.yxr()]);
                        var f2 = new EvviZo.DialogSpecLock(@str);
                        f2.ShowDialog(global::EvviZo.My.MyProject.Forms.MDIParentStart);
                        // Only when the dialog reports IsLockOpen is EtcFunction.ReleaseSpecLock
                        // called for the id and the kk.abok() notice shown. Closing the dialog any
                        // other way leaves the row alone.
                        if (f2.IsLockOpen)
                        {
                            EtcFunction.ReleaseSpecLock(id);
                            ShowNotice((string)global::g.kk.abok(), global::EvviZo.My.MyProject.Forms.MDIParentStart);
                        }
                    }
                }
            }

            /// <summary>
            /// Deletes the row for this id whose address part matches
            /// MDIParentStart.m_mac_or_ip_addr, the same id-and-address shape IsSpecLockedBy
            /// queries.
            /// </summary>
            internal static void DeleteOwnSpecLock(int id)
            {
                using var cNN = new SqlConnection(ac.ConnectionString1);
                checked
                {
                    try
                    {
                        // A failure to open is outside the inner catch, so it reaches the caller
                        // after the finally closes the connection.
                        cNN.Open();
                        try
                        {
                            var sqlCommand = cNN.CreateCommand();
                            sqlCommand.CommandText = (string)global::g.kk.yyl() + ac.TBL_SPEC_LOCK + (string)global::g.kk.yxq() + Conversions.ToString(id) + (string)global::g.kk.abny() + global::EvviZo.My.MyProject.Forms.MDIParentStart.m_mac_or_ip_addr?.Replace("'", "''") + (string)global::g.kk.aapp();
                            sqlCommand.ExecuteNonQuery();
                        }
                        catch (Exception ex)
                        {
                            // Setting and then clearing the project error discards the exception.
                            // A failed delete leaves no trace and the method returns normally.
                            ProjectData.SetProjectError(ex);
                            ProjectData.ClearProjectError();
                        }
                    }
                    finally
                    {
                        cNN.Close();
                    }
                }
            }

            /// <summary>
            /// Deletes every row matching the given address, whatever its id.
            /// </summary>
            internal static void DeleteSpecLocks(string address)
            {
                using var cNN = new SqlConnection(ac.ConnectionString1);
                checked
                {
                    // Open sits before the try, so connection failures propagate; only errors from
                    // running the command are swallowed.
                    cNN.Open();
                    try
                    {
                        var sqlCommand = cNN.CreateCommand();
                        sqlCommand.CommandText = (string)global::g.kk.yyl() + ac.TBL_SPEC_LOCK + (string)global::g.kk.aboh() + address?.Replace("'", "''") + (string)global::g.kk.aapp();
                        sqlCommand.ExecuteNonQuery();
                    }
                    catch (Exception ex)
                    {
                        ProjectData.SetProjectError(ex);
                        ProjectData.ClearProjectError();
                    }
                    cNN.Close();
                }
            }

            /// <summary>
            /// Deletes from the spec-lock table using the fixed kk.abog() fragment, with no id or
            /// address.
            /// </summary>
            internal static void ClearSpecLocks()
            {
                string text = "";
                using var cNN = new SqlConnection(ac.ConnectionString1);
                checked
                {
                    cNN.Open();
                    try
                    {
                        var sqlCommand = cNN.CreateCommand();
                        text = (string)global::g.kk.yyl() + ac.TBL_SPEC_LOCK;
                        // The same kk.abog() fragment is appended in ClearLockTable, against ac.Y
                        // instead.
                        text += (string)global::g.kk.abog();
                        sqlCommand.CommandText = text;
                        sqlCommand.ExecuteNonQuery();
                    }
                    catch (Exception ex)
                    {
                        ProjectData.SetProjectError(ex);
                        ProjectData.ClearProjectError();
                    }
                    cNN.Close();
                }
            }

            /// <summary>
            /// Unlike ClearSpecLocks, Open is inside the try here, so connection failures are
            /// swallowed as well and the method never throws from the database.
            /// </summary>
            internal static void ClearLockTable()
            {
                string text = "";
                checked
                {
                    try
                    {
                        using var cNN = new SqlConnection(ac.ConnectionString1);
                        cNN.Open();
                        var sqlCommand = cNN.CreateCommand();
                        text = (string)global::g.kk.yyl() + ac.Y + (string)global::g.kk.abog();
                        sqlCommand.CommandText = text;
                        sqlCommand.ExecuteNonQuery();
                    }
                    catch (Exception ex)
                    {
                        ProjectData.SetProjectError(ex);
                        ProjectData.ClearProjectError();
                    }
                }
            }

            /// <summary>
            /// Loads the whole reservation table, selects rows in memory, lists them, and deletes
            /// them only after a Yes answer. Any error is discarded.
            /// </summary>
            internal static void DeleteOldReservations(int days)
            {
                checked
                {
                    try
                    {
                        var sqlAdp = new SqlDataAdapter((string)global::g.kk.ypv() + ac.TBL_RESERVE, ac.ConnectionString1);
                        var datatable = new DataTable();
                        sqlAdp.Fill(datatable);
                        // The filter comes from the kk.abnh() format with the kk.zqn() column and
                        // a date. A days value of 30 gives the date thirty days before today; a
                        // negative value gives a future date.
                        var array = datatable.Select(string.Format((string)global::g.kk.abnh(), global::g.kk.zqn(), DateAndTime.Today.AddDays(-days)));
                        string text = "";
                        int num = 0;
                        int num2 = unchecked(array.Length - 1);
                        // Each matching row adds its kk.zqn() and kk.yhn() values with the
                        // kk.ypo() and kk.ypq() fragments. With no matches the text is empty and
                        // the question is still asked.
                        for (int i = num; i <= num2; i++)
                            text = Conversions.ToString(text + array[i][(string)global::g.kk.zqn()] + global::g.kk.ypo() + array[i][(string)global::g.kk.yhn()] + global::g.kk.ypq());
                        if (MessageBox.Show(text, (string)global::g.kk.abni(), MessageBoxButtons.YesNo) == DialogResult.Yes)
                        {
                            int num3 = unchecked(array.Length - 1);
                            // Delete only marks each selected row; the rows stay in the table
                            // until Update sends the changes.
                            for (int j = num3; j >= 0; j--)
                                array[j].Delete();
                            // Although the builder is never read, constructing it attaches it to
                            // the adapter so Update gets generated DELETE commands. Generation
                            // needs a primary key or unique column in the selected data, or Update
                            // throws into the catch.
                            var sqlCommandBuilder = new SqlCommandBuilder(sqlAdp);
                            sqlAdp.Update(datatable);
                        }
                    }
                    catch (Exception ex)
                    {
                        ProjectData.SetProjectError(ex);
                        ProjectData.ClearProjectError();
                    }
                }
            }

            /// <summary>
            /// Returns the scalar from the sales query for this id, or 0 when the query fails or
            /// its result cannot be converted to decimal.
            /// </summary>
            internal static decimal GetSalesTotal(int id)
            {
                decimal returnValue = default;
                var SQL = new SqlConnection(ac.ConnectionString1);
                SqlCommand sqlCmd;
                checked
                {
                    try
                    {
                        sqlCmd = SQL.CreateCommand();
                        sqlCmd.CommandText = (string)global::g.kk.abnf() + ac.TBL_SALES + (string)global::g.kk.aaqf() + Conversions.ToString(id) + (string)global::g.kk.abng();
                        SQL.Open();
                        try
                        {
                            // A null from ExecuteScalar (no row) converts to 0. A value that
                            // cannot be converted throws into the catch, which also leaves 0. A
                            // failed Open is not caught here and propagates after the finally.
                            returnValue = Conversions.ToDecimal(sqlCmd.ExecuteScalar());
                        }
                        catch (Exception ex)
                        {
                            ProjectData.SetProjectError(ex);
                            ProjectData.ClearProjectError();
                        }
                        SQL.Close();
                    }
                    finally
                    {
                        // The connection was created without using, so the finally disposes it on
                        // every path, including when Open throws.
                        if (SQL is not null)
                            ((IDisposable)SQL).Dispose();
                    }
                    return returnValue;
                }
            }

            /// <summary>
            /// Reads the field list stored under ac.wL. Empty text gives 0, fewer than four
            /// comma-separated fields gives -1, and otherwise the fourth field is converted.
            /// "0,1,99,42,x,7" gives 42 and "1,2,3" gives -1; a non-numeric fourth field throws
            /// InvalidCastException.
            /// </summary>
            internal static int GetStoredNumber()
            {
                string text = GetRegValue_System(ac.wL, "");
                checked
                {
                    int returnValue;
                    if (text.Equals(""))
                        returnValue = 0;
                    else
                    {
                        string[] array = text.Split(',');
                        // The -1 is boxed so both branches of the conditional are object for
                        // Conversions.ToInteger.
                        returnValue = Conversions.ToInteger(array.Length < 4 ? (object)(-1) : array[3]);
                    }
                    return returnValue;
                }
            }

            /// <summary>
            /// Replaces the fourth field of the ac.wL list with value and keeps the others. It
            /// always writes eight fields, so stored text of six or seven fields is extended with
            /// defaults.
            /// </summary>
            internal static void SetStoredNumber(int value)
            {
                int intMin = 0;
                int longMin = 0;
                int longMax = 0;
                int longNow = 0;
                string strNow = (string)global::g.kk.abne();
                int basicNow = 0;
                string strTaxup = (string)global::g.kk.ylh();
                string strTaxdown = (string)global::g.kk.ylh();
                string text = GetRegValue_System(ac.wL, "");
                checked
                {
                    // With nothing stored, fields 0, 1, 2 and 5 become 0, field 4 becomes
                    // kk.abne(), and fields 6 and 7 become kk.ylh().
                    if (text.Equals(""))
                    {
                        longNow = value;
                    }
                    else
                    {
                        string[] array = text.Split(',');
                        // Non-empty stored text must have at least six comma-separated fields and
                        // numeric values in fields 0, 1, 2 and 5. Otherwise
                        // IndexOutOfRangeException or InvalidCastException propagates and nothing
                        // is written.
                        intMin = Conversions.ToInteger(array[0]);
                        longMin = Conversions.ToInteger(array[1]);
                        longMax = Conversions.ToInteger(array[2]);
                        longNow = value;
                        strNow = array[4];
                        basicNow = Conversions.ToInteger(array[5]);
                        // Fields 6 and 7 are optional in the stored text and fall back to kk.ylh()
                        // when absent.
                        if (array.Length >= 7)
                            strTaxup = array[6];
                        if (array.Length >= 8)
                            strTaxdown = array[7];
                    }

                    // Fifteen pieces make eight fields, with kk.zae() placed between each
                    // neighbouring pair before the text is written back under ac.wL.
                    string[] array2 = new string[15];
                    array2[0] = Conversions.ToString(intMin);
                    array2[1] = (string)global::g.kk.zae();
                    array2[2] = Conversions.ToString(longMin);
                    array2[3] = (string)global::g.kk.zae();
                    array2[4] = Conversions.ToString(longMax);
                    array2[5] = (string)global::g.kk.zae();
                    array2[6] = Conversions.ToString(longNow);
                    array2[7] = (string)global::g.kk.zae();
                    array2[8] = strNow;
                    array2[9] = (string)global::g.kk.zae();
                    array2[10] = Conversions.ToString(basicNow);
                    array2[11] = (string)global::g.kk.zae();
                    array2[12] = strTaxup;
                    array2[13] = (string)global::g.kk.zae();
                    array2[14] = strTaxdown;
                    text = string.Concat(array2);
                    SetRegValue_System(ac.wL, text);

                }
            }

            /// <summary>
            /// Returns the difference between the tax contained in two tax-inclusive amounts. Each
            /// portion is rounded separately before subtracting, so the result can differ from
            /// rounding the difference.
            /// </summary>
            internal static int GetInTaxDifference(decimal amount, decimal otherAmount)
            {
                int returnValue = 0;
                // The tax portion of a tax-inclusive amount is amount × rate / (1 + rate). At a
                // rate of 0.1, 1100 gives 100 and 1000 gives 90.909…
                decimal @decimal = decimal.Divide(decimal.Multiply(amount, ClinicSettings.GetTaxRate()), decimal.Add(decimal.One, ClinicSettings.GetTaxRate()));
                decimal decimal2 = decimal.Divide(decimal.Multiply(otherAmount, ClinicSettings.GetTaxRate()), decimal.Add(decimal.One, ClinicSettings.GetTaxRate()));

                // At a rate of 0.1, with amount 1000 (90.909…) and otherAmount 500 (45.4545…):
                // Round gives 91 − 45 = 46, RoundUp gives 91 − 46 = 45, and RoundDown gives 90 −
                // 45 = 45. Any other mode leaves 0.
                switch (ClinicSettings.GetRoundTypeByInTax())
                {
                    case ClinicSettings.RoundTypeByInTax.Round:
                        returnValue = Convert.ToInt32(decimal.Subtract(Math.Round(@decimal, 0, MidpointRounding.AwayFromZero), Math.Round(decimal2, 0, MidpointRounding.AwayFromZero)));
                        break;
                    case ClinicSettings.RoundTypeByInTax.RoundUp:
                        returnValue = Convert.ToInt32(decimal.Subtract(Math.Ceiling(@decimal), Math.Ceiling(decimal2)));
                        break;
                    case ClinicSettings.RoundTypeByInTax.RoundDown:
                        // Conversion.Fix truncates toward zero, so negative portions move up
                        // rather than down.
                        returnValue = Convert.ToInt32(decimal.Subtract(Conversion.Fix(@decimal), Conversion.Fix(decimal2)));
                        break;
                }
                return returnValue;
            }

            /// <summary>
            /// Tax on a tax-exclusive amount, rounded by GetRoundValueByOutTax. Convert.ToInt32
            /// rounds any remaining fraction to even and throws OverflowException outside the int
            /// range.
            /// </summary>
            internal static int GetOutTax(decimal amount)
            {
                int returnValue = 0;
                returnValue = Convert.ToInt32(GetRoundValueByOutTax(decimal.Multiply(amount, ClinicSettings.GetTaxRate())));
                return returnValue;
            }

            /// <summary>
            /// Rounds an amount according to the out-tax rounding mode. A mode not listed returns
            /// 0.
            /// </summary>
            internal static decimal RoundByOutTaxType(decimal amount)
            {
                decimal returnValue = default;
                switch (ClinicSettings.GetRoundTypeByOutTax())
                {
                    // Rounds to tens with halves away from zero: 125 becomes 12.5, then 13, then
                    // 130; 124 becomes 120.
                    case ClinicSettings.RoundTypeByOutTax.Round_Ten:
                        returnValue = decimal.Multiply(Math.Round(decimal.Divide(amount, new decimal(10L)), 0, MidpointRounding.AwayFromZero), new decimal(10L));
                        break;
                    case ClinicSettings.RoundTypeByOutTax.RoundDown_Ten:
                        // Truncates to tens toward zero: 129 becomes 120, and −129 becomes −120.
                        returnValue = decimal.Multiply(Conversion.Fix(decimal.Divide(amount, new decimal(10L))), new decimal(10L));
                        break;
                    case ClinicSettings.RoundTypeByOutTax.Round_One:
                        returnValue = Math.Round(amount, 0, MidpointRounding.AwayFromZero);
                        break;
                    case ClinicSettings.RoundTypeByOutTax.RoundDown_One:
                        returnValue = Conversion.Fix(amount);
                        break;
                    // Keeps the tens part and rounds the remaining units down to 0 or 5. For 137,
                    // the tens part is 130 and the remainder is 7; Fix(7 / 5) = 1, giving 5, so
                    // the result is 135. Both 134 and 139.9 follow the same path to 130 and 135.
                    // Zero short-circuits to zero.
                    case ClinicSettings.RoundTypeByOutTax.FiveRound:
                        if (decimal.Compare(amount, decimal.Zero) == 0)
                            returnValue = decimal.Zero;
                        else
                            returnValue = decimal.Add(decimal.Multiply(Conversion.Fix(decimal.Divide(decimal.Subtract(amount, decimal.Multiply(Conversion.Fix(decimal.Divide(amount, new decimal(10L))), new decimal(10L))), new decimal(5L))), new decimal(5L)), decimal.Multiply(Conversion.Fix(decimal.Divide(amount, new decimal(10L))), new decimal(10L)));
                        break;
                }
                return returnValue;
            }

            /// <summary>
            /// Saves the box's text on entry so DateTextBox_Leave can restore it. It must be
            /// attached to the same box as that handler.
            /// </summary>
            internal static void DateTextBox_Enter(object sender, EventArgs args)
            {
                text_date_on_enter = ((TextBox)sender).Text;
            }

            internal static void DateTextBox_Leave(object sender, EventArgs args)
            {
                var textBox = (TextBox)sender;
                // Parsing uses the current culture. Valid text is rewritten in the kk.ydn()
                // format, so any accepted input is normalised on leaving.
                if (DateTime.TryParse(textBox.Text, out var currentDate))
                {
                    textBox.Text = currentDate.ToString((string)global::g.kk.ydn());
                }
                else
                {
                    // Text that fails to parse, including empty text, is replaced by what the box
                    // held on entry.
                    textBox.Text = text_date_on_enter;
                }
                // Clearing the field stops a later Leave on another box from restoring this box's
                // text.
                text_date_on_enter = "";
            }

            /// <summary>
            /// Returns true when the action may proceed. The password type selects the text passed
            /// to ClinicSettings.GetPasswordCheckMode, and the resulting mode decides whether to
            /// allow, refuse with a warning, or ask through a dialog.
            /// </summary>
            internal static bool CheckPassword(ac.PasswordType type)
            {
                string password;
                switch (type)
                {
                    case ac.PasswordType.Sales1:
                        password = (string)global::g.kk.abms();
                        break;
                    case ac.PasswordType.Sales2:
                        password = (string)global::g.kk.abmu();
                        break;
                    case ac.PasswordType.Sales3:
                        password = (string)global::g.kk.abmv();
                        break;
                    case ac.PasswordType.SalesHistory:
                        password = (string)global::g.kk.abmr();
                        break;
                    case ac.PasswordType.CsvOutput:
                        password = (string)global::g.kk.abmq();
                        break;
                    case ac.PasswordType.DataAnalysis:
                        password = (string)global::g.kk.abmt();
                        break;
                    // Types not listed look up the mode for an empty string.
                    default:
                        password = "";
                        break;
                }
                var mode = ClinicSettings.GetPasswordCheckMode(password);
                bool returnValue = false;

                // NoCheck allows at once. NoPassword shows a warning and refuses. Daily and
                // NextLogin pass the mode's integer value to DialogPasswordCheck and allow only on
                // OK. Any other mode refuses.
                switch (mode)
                {
                    case ac.PasswordCheckMode.NoCheck:
                        returnValue = true;
                        break;
                    case ac.PasswordCheckMode.NoPassword:
                        MessageBox.Show((string)global::g.kk.abmw(), (string)global::g.kk.abmx(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                        break;
                    case ac.PasswordCheckMode.Daily:
                    case ac.PasswordCheckMode.NextLogin:
                        var dialog = new EvviZo.DialogPasswordCheck((int)mode);
                        if (dialog.ShowDialog() == DialogResult.OK)
                        {
                            returnValue = true;
                        }
                        break;
                }
                return returnValue;
            }

            /// <summary>
            /// True when the scalar from the customer-data query converts to 0. A query error shows
            /// its message and also answers true.
            /// </summary>
            internal static bool IsCustomerDataEmpty()
            {
                bool returnValue = true;
                checked
                {
                    using var cNN = new SqlConnection(ac.ConnectionString1);
                    var sqlCommand = cNN.CreateCommand();
                    // Open comes before the try, so connection failures propagate instead of
                    // producing the true default.
                    cNN.Open();
                    try
                    {
                        sqlCommand.CommandText = (string)global::g.kk.yxz() + ac.TBL_CUSTDATA + (string)global::g.kk.abmm();
                        returnValue = Conversions.ToInteger(sqlCommand.ExecuteScalar()) == 0;
                    }
                    catch (Exception ex)
                    {
                        ProjectData.SetProjectError(ex);
                        MessageBox.Show(ex.Message);
                        returnValue = true;
                        ProjectData.ClearProjectError();
                    }
                    cNN.Close();
                    return returnValue;
                }
            }

            /// <summary>
            /// Passes false to GetPetCount and returns its result unchanged.
            /// </summary>
            internal static int GetCurrentPetCount()
            {
                var returnValue = GetPetCount(false);
                return returnValue;
            }

            /// <summary>
            /// Returns the scalar from the pet-data query. A query error shows a warning and
            /// returns 0, while a failure to open the connection propagates.
            /// </summary>
            internal static int CountPets(object includeAll)
            {
                SqlCommand sqlCommand;
                checked
                {
                    int returnValue;
                    using (var cNN = new SqlConnection(ac.ConnectionString1))
                    {
                        sqlCommand = cNN.CreateCommand();
                        // includeAll goes through Conversions.ToBoolean, so a Boolean, a numeric
                        // value (nonzero is true) or text such as "True" all work. True omits the
                        // kk.abmh() fragment; false inserts it between kk.abmg() and kk.yqa().
                        sqlCommand.CommandText = (string)global::g.kk.yxz() + ac.TBL_PETDATA + (string)global::g.kk.abmg() + (string)(Conversions.ToBoolean(includeAll) ? "" : global::g.kk.abmh()) + (string)global::g.kk.yqa();
                        cNN.Open();
                        try
                        {
                            returnValue = Conversions.ToInteger(sqlCommand.ExecuteScalar());
                        }
                        catch (Exception ex)
                        {
                            ProjectData.SetProjectError(ex);
                            MessageBox.Show((string)global::g.kk.abmi() + ex.Message, (string)global::g.kk.aamu(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                            returnValue = 0;
                            ProjectData.ClearProjectError();
                        }
                        cNN.Close();
                    }
                    return returnValue;
                }
            }

            /// <summary>
            /// Chooses a text from the age at baseDate. Age in days is tested against GetAdultDay
            /// first, then full years against GetGeriatricAge. Below the adult day count the result
            /// depends only on formName.
            /// </summary>
            internal static string GetLifeStage(string formName, DateTime birthDate, DateTime baseDate)
            {
                string McKFrmType_Str = (string)global::g.kk.ablu();
                checked
                {
                    int num = (int)DateAndTime.DateDiff(DateInterval.Day, birthDate, baseDate, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1);
                    // Full years are the year difference, reduced by one when the birthday has not
                    // yet been reached in the base year. Born in month 6 of year Y with a base in
                    // month 5 of year Y+3, this gives 3 − 1 = 2.
                    int num2 = baseDate.Year - birthDate.Year;
                    if (DateTime.Compare(baseDate.AddYears(-num2), birthDate) < 0)
                        num2 += -1;

                    // A birth date after baseDate gives a negative day count and always takes the
                    // else branch.
                    if (num >= ClinicSettings.GetAdultDay())
                    {
                        if (num2 < ClinicSettings.GetGeriatricAge())
                        {
                            McKFrmType_Str = (string)global::g.kk.ablu();
                        }
                        else
                        {
                            McKFrmType_Str = (string)global::g.kk.ably();
                        }
                    }
                    else
                    {
                        // Operators.CompareString with false compares in binary, case-sensitive
                        // order. A formName matching neither kk.abcx() nor kk.abcy() gets
                        // kk.ablx().
                        if (Operators.CompareString(formName, (string)global::g.kk.abcx(), false) == 0)
                        {
                            McKFrmType_Str = (string)global::g.kk.ablv();
                        }
                        else if (Operators.CompareString(formName, (string)global::g.kk.abcy(), false) == 0)
                        {
                            McKFrmType_Str = (string)global::g.kk.ablw();
                        }
                        else
                        {
                            McKFrmType_Str = (string)global::g.kk.ablx();
                        }
                    }
                    return McKFrmType_Str;
                }
            }

            /// <summary>
            /// Maps indexes 0 to 4 to their texts. Any other index returns the index-0 text, so
            /// GetCategoryIndex(GetCategoryText(7)) gives 0 rather than 7.
            /// </summary>
            internal static string GetCategoryText(int index)
            {
                string result = "";
                switch (index)
                {
                    case 0:
                        result = (string)global::g.kk.ykm();
                        break;
                    case 1:
                        result = (string)global::g.kk.ykn();
                        break;
                    case 2:
                        result = (string)global::g.kk.yko();
                        break;
                    case 3:
                        result = (string)global::g.kk.ykp();
                        break;
                    case 4:
                        result = (string)global::g.kk.ykq();
                        break;
                    default:
                        result = (string)global::g.kk.ykm();
                        break;
                }
                return result;
            }

            /// <summary>
            /// Inverse of GetCategoryText using an exact, case-sensitive comparison. Unknown text
            /// returns -1.
            /// </summary>
            internal static int GetCategoryIndex(string text)
            {
                int returnValue = -1;
                string a = text;
                if (Operators.CompareString(a, (string)global::g.kk.ykm(), false) == 0)
                {
                    returnValue = 0;
                }
                else if (Operators.CompareString(a, (string)global::g.kk.ykn(), false) == 0)
                {
                    returnValue = 1;
                }
                else if (Operators.CompareString(a, (string)global::g.kk.yko(), false) == 0)
                {
                    returnValue = 2;
                }
                else if (Operators.CompareString(a, (string)global::g.kk.ykp(), false) == 0)
                {
                    returnValue = 3;
                }
                else if (Operators.CompareString(a, (string)global::g.kk.ykq(), false) == 0)
                {
                    returnValue = 4;
                }
                return returnValue;
            }

            /// <summary>
            /// Codes 1 and 3 map to 1, codes 2 and 4 map to 2, and anything else maps to 0. Checked
            /// subtraction makes int.MinValue throw OverflowException instead of wrapping.
            /// </summary>
            internal static int MapSexCode(int code)
            {
                int returnValue;
                checked
                {
                    switch (code - 1)
                    {
                        case 0:
                        case 2:
                            returnValue = 1;
                            break;
                        case 1:
                        case 3:
                            returnValue = 2;
                            break;
                        default:
                            returnValue = 0;
                            break;
                    }
                    return returnValue;
                }
            }

            /// <summary>
            /// Appends the kk.xtr() text to the result of GetFcrSex for the same code.
            /// </summary>
            internal static string GetFcrSexText(int code)
            {
                string text = GetFcrSex(code) + (string)global::g.kk.xtr();
                return text;
            }
        }
    }
}
