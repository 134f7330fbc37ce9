/*
 * Prepares and opens the card-writing dialog for a customer. WriteRewriteCard can first query the
 * reserve table for each of the customer's pets, keeping the earliest upcoming reservation as one
 * string of date, time and note joined by the ypl() separator. It then initialises the card
 * device, or lets the user pick the kind in a dialog, and opens DialogRewriteRW with one or two
 * reservations. GetNextReserveInfo and GetPetNextReserve build the same three-part string, for one
 * pet or as the earliest across all pets, and return empty on any error. ReadCardFile acts on a
 * five-field comma-separated work file and always deletes it, while the remaining methods assemble
 * C1Report event scripts from stored fragments and the nrm, nrs, nrw, nrr and nsa members.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Drawing.Drawing2D;
using System.Drawing.Text;
using System.Windows.Forms;

namespace EvviZo
{
    public partial class FormCustInfo : System.Windows.Forms.Form
    {
        /// <summary>
        /// Looks up the earliest upcoming reservation only when the rewrite-print setting matches
        /// one of two values, then initialises the writer and opens the write dialog. cardData and
        /// customer pass straight through to DialogRewriteRW. reserveDate, reserveTime and
        /// reserveNote describe the reservation being written now, and they become the first entry
        /// when a second reservation is found.
        /// </summary>
        private void WriteRewriteCard(global::w.CustomerRecord cardData, global::w.PetRecord customer, string reserveDate, string reserveTime, string reserveNote)
        {
            System.Collections.IEnumerator rows = default;
            short deviceType = default;
            // Stays empty unless a reservation is found. When filled it holds date, time and note
            // joined by the ypl() separator, and whether it is empty decides which DialogRewriteRW
            // constructor is used.
            string nextReserve = "";
            string rewriteMode = global::w.ClinicSettings.GetRewritePrintInfo();
            System.Data.SqlClient.SqlConnection connection;
            System.Data.SqlClient.SqlCommand command;
            System.Data.DataTable pets;
            string[] parts;
            System.Data.DataRow pet;
            System.Data.DataTable reserves;
            System.Data.DataRow reserve;
            string date, time, note, latestDate;
            // The | operator evaluates both comparisons, and either match enables the lookup.
            // Otherwise nextReserve stays empty and only the device steps run.
            if (Operators.CompareString(rewriteMode, (string)global::g.kk.aaeb(), false) == 0 | Operators.CompareString(rewriteMode, (string)global::g.kk.aaed(), false) == 0)
            {
                try
                {
                    // The finally below disposes the connection only after all pets are processed,
                    // so one open connection and one command serve every per-pet query.
                    connection = new System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1);
                    try
                    {
                        connection.Open();
                        command = connection.CreateCommand();
                        pets = new System.Data.DataTable();
                        // Single quotes in customer.aan are doubled so the value stays inside its
                        // SQL string literal. The pet column value below gets the same doubling.
                        command.CommandText = global::g.kk.aeay() + global::w.ac.TBL_PETDATA + global::g.kk.aatl() + Strings.Replace(customer.aan, "'", "''") + global::g.kk.alqw();
                        pets.Load(command.ExecuteReader());
                        try
                        {
                            rows = pets.Rows.GetEnumerator();
                            while (rows.MoveNext()) {
                                pet = (System.Data.DataRow)rows.Current;
                                // The command text is rebuilt from scratch for every pet, so each
                                // query carries only the current pet's filter and today's date.
                                command.CommandText = "";
                                command.CommandText = global::g.kk.ypv() + global::w.ac.TBL_RESERVE;
                                command.CommandText = command.CommandText + global::g.kk.aate() + Strings.Replace(Conversions.ToString(pet[(string)global::g.kk.yhm()]), "'", "''") + global::g.kk.ydw();
                                // Today's date is formatted with the ydn() pattern and embedded in
                                // the query text, so the result depends on the machine clock at
                                // the moment of the call.
                                command.CommandText = command.CommandText + global::g.kk.abbv() + DateAndTime.Today.ToString((string)global::g.kk.ydn()) + global::g.kk.ydw();
                                command.CommandText = command.CommandText + global::g.kk.abbx();
                                reserves = new System.Data.DataTable();
                                reserves.Load(command.ExecuteReader());
                                // Only the first row of each pet's result is considered. A pet
                                // with no rows, or whose first row has a date value that fails
                                // IsDate, adds nothing.
                                if (reserves.Rows.Count > 0)
                                {
                                    reserve = reserves.Rows[0];
                                    if (Information.IsDate(reserve[(string)global::g.kk.zqn()]))
                                    {
                                        // The first usable reservation is taken as it is; later
                                        // pets replace it only when their date is earlier.
                                        if (Operators.CompareString(nextReserve, "", false) == 0)
                                        {
                                            if (!Information.IsDBNull(reserve[(string)global::g.kk.zqi()]))
                                            {
                                                time = Conversions.ToString(reserve[(string)global::g.kk.zqi()]);
                                            }
                                            else
                                            {
                                                time = "";
                                            }
                                            if (!Information.IsDBNull(reserve[(string)global::g.kk.abby()]))
                                            {
                                                note = Conversions.ToString(reserve[(string)global::g.kk.abby()]);
                                            }
                                            else
                                            {
                                                note = "";
                                            }
                                            // The parts go in the order date, separator, time,
                                            // separator, note, so splitting on ypl() later yields
                                            // at least three parts with the date at index 0. A
                                            // null time or note leaves its slot empty: a date with
                                            // neither becomes the date followed by two separators.
                                            parts = new string[] { Conversions.ToString(Conversions.ToDate(reserve[(string)global::g.kk.zqn()])), (string)global::g.kk.ypl(), time, (string)global::g.kk.ypl(), note };
                                            nextReserve = string.Concat(parts);
                                        }
                                        else
                                        {
                                            // The held date is read back as the text before the
                                            // first separator.
                                            latestDate = Strings.Split(nextReserve, (string)global::g.kk.ypl())[0];
                                            // DateDiff counts days from the held date to this
                                            // pet's date, so a negative value means this
                                            // reservation is earlier. For example, held day 10 and
                                            // candidate day 7 give -3 and the candidate wins,
                                            // while equal days give 0 and the earlier pet is kept.
                                            if (DateAndTime.DateDiff(DateInterval.Day, Conversions.ToDate(latestDate), Conversions.ToDate(reserve[(string)global::g.kk.zqn()])) < 0L)
                                            {
                                                // Unlike the first pick, this date is stringified
                                                // directly without passing through ToDate.
                                                date = Conversions.ToString(reserve[(string)global::g.kk.zqn()]);
                                                if (!Information.IsDBNull(reserve[(string)global::g.kk.zqi()]))
                                                {
                                                    time = Conversions.ToString(reserve[(string)global::g.kk.zqi()]);
                                                }
                                                else
                                                {
                                                    time = "";
                                                }
                                                if (!Information.IsDBNull(reserve[(string)global::g.kk.abby()]))
                                                {
                                                    note = Conversions.ToString(reserve[(string)global::g.kk.abby()]);
                                                }
                                                else
                                                {
                                                    note = "";
                                                }
                                                parts = new string[] { date, (string)global::g.kk.ypl(), time, (string)global::g.kk.ypl(), note };
                                                nextReserve = string.Concat(parts);
                                            }
                                        }
                                    }
                                }
                            }
                        }
                        finally
                        {
                            // The enumerator is disposed only if it implements IDisposable, which
                            // matches what a foreach loop does.
                            if (rows is System.IDisposable) {
                                ((System.IDisposable)rows).Dispose();
                            }
                        }
                    }
                    finally
                    {
                        if (connection != null) {
                            connection.Dispose();
                        }
                    }
                }
                catch (System.Exception ex)
                {
                    // Any failure in connecting, querying or converting discards what was
                    // collected, so the dialog then opens with only the given reservation.
                    ProjectData.SetProjectError(ex);
                    nextReserve = "";
                    ProjectData.ClearProjectError();
                }

                // If the earliest upcoming reservation has the same date text as reserveDate, it
                // is dropped so the dialog does not receive it as a second entry. The comparison
                // is on strings, so the two match only when formatted alike.
                if (Operators.CompareString(nextReserve, "", false) != 0 && Operators.CompareString(Strings.Split(nextReserve, (string)global::g.kk.ypl())[0], reserveDate, false) == 0)
                {
                    nextReserve = "";
                }
            }

            // The device settings are read whether or not the reservation lookup ran.
            string deviceSetting = global::w.ClinicSettings.GetRewritePrinterType();
            int deviceKind = global::w.ClinicSettings.GetRewriteCardKind();
            string deviceName = "";
            int initResult = -999;
            // With & both sides are evaluated. Only a printer-type setting equal to w.ac.py
            // together with card kind 1 lets the user pick the kind in a dialog instead of
            // initialising here.
            if (Operators.CompareString(deviceSetting, global::w.ac.py, false) == 0 & deviceKind == 1)
            {
                DialogRewriteSelectKind selectDialog = new DialogRewriteSelectKind();
                selectDialog.ShowDialog(this);
                deviceName = selectDialog.ClickedKind;
                // An empty ClickedKind ends the method with nothing written and no message.
                if (Operators.CompareString(deviceName, "", false) == 0)
                {
                    return;
                }

                // On this path the dialog's ButtonIndex is used as the result that decides whether
                // an error message appears below.
                initResult = selectDialog.ButtonIndex;
            }
            else
            {
                Cursor = System.Windows.Forms.Cursors.WaitCursor;
                // Both static flags are cleared before initialising, so sBln_RWInitFlag afterwards
                // reflects only this attempt. The dialog path above does not clear them.
                global::w.RewriteCard.sBln_RWInitFlag = false;
                global::w.RewriteCard.sBln_RWCancel = false;
                global::w.ClinicSettings.SetRewriteComPara();
                // Card kind 1 maps to case 0 and device type 48. Kind 2 maps to case 1, where
                // white-card kind 0, 1 or 2 selects 50, 55 or 56. Any other kind, or an unmatched
                // white-card kind, leaves deviceType at its default of 0.
                switch (deviceKind - 1)
                {
                    case 0:
                        {
                            deviceName = (string)global::g.kk.alqx();
                            deviceType = 48;
                            break;
                        }

                    case 1:
                        {
                            deviceName = (string)global::g.kk.alqy();
                            switch (global::w.ClinicSettings.GetRewriteWhiteCardKind())
                            {
                                case 0:
                                    {
                                        deviceType = 50;
                                        break;
                                    }

                                case 1:
                                    {
                                        deviceType = 55;
                                        break;
                                    }

                                case 2:
                                    {
                                        deviceType = 56;
                                        break;
                                    }
                            }

                            break;
                        }
                }

                // The return value is kept for the error message shown if the init flag stays
                // false, and the wait cursor is restored right after this call.
                initResult = global::w.RewriteCard.setInitReWriteABS(deviceType);
                Cursor = System.Windows.Forms.Cursors.Default;
            }

            // The static init flag, not initResult, decides whether the write dialog opens.
            if (global::w.RewriteCard.sBln_RWInitFlag)
            {
                DialogRewriteRW rewriteDialog;
                if (Operators.CompareString(nextReserve, "", false) == 0)
                {
                    // Without a second reservation the dialog receives the single given date, time
                    // and note.
                    rewriteDialog = new DialogRewriteRW((string)global::g.kk.alqy(), cardData, customer, reserveDate, reserveTime, reserveNote);
                }
                else
                {
                    // The joined string is split back into date, time and note. Each list holds
                    // the given reservation first and the earliest upcoming one second.
                    string[] reserveParts = Strings.Split(nextReserve, (string)global::g.kk.ypl());
                    parts = new string[] { reserveDate, reserveParts[0] };
                    var dates = new System.Collections.Generic.List<string>(parts);
                    parts = new string[] { reserveTime, reserveParts[1] };
                    var times = new System.Collections.Generic.List<string>(parts);
                    parts = new string[] { reserveNote, reserveParts[2] };
                    var notes = new System.Collections.Generic.List<string>(parts);
                    rewriteDialog = new DialogRewriteRW((string)global::g.kk.alqy(), cardData, customer, dates, times, notes);
                }

                rewriteDialog.ShowDialog(this);
            }
            else if (initResult != 0)
            {
                string message = Conversions.ToString(global::w.EtcFunction.GetCardReturnCodeText(initResult));
                MessageBox.Show(message, (string)global::g.kk.zzb(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
            }
        }

        /// <summary>
        /// Returns a date/time/note string joined by ypl(), either for one pet or as the customer's
        /// earliest across all pets, and empty when nothing is found or anything throws. A target
        /// starting with acia() selects the single-pet path using customer.w and customer.aao, and
        /// any other target scans every pet of customer.aan.
        /// </summary>
        private string GetNextReserveInfo(string target, global::w.PetRecord customer)
        {
            string result = "";
            int petIndex;
            string petCode, kind;
            System.Data.DataTable pets;
            string[] sqlParts;
            string sql;
            System.Data.SqlClient.SqlDataAdapter adapter;
            var infos = new System.Collections.Generic.List<string>();
            System.Collections.IEnumerator rows = default;
            System.Data.DataRow pet;
            int rowPetIndex;
            string rowPetCode, info;
            string[] infoParts;
            string latestDate, date;
            try
            {
                if (target.StartsWith((string)global::g.kk.acia()))
                {
                    petIndex = customer.w;
                    petCode = customer.aao;
                    kind = target;
                    // Only the exact alqv() target reads the reserve table directly. Other
                    // single-pet targets take the string from EtcFunction.a with the pet's index
                    // and code.
                    if (Operators.CompareString(kind, (string)global::g.kk.alqv(), false) == 0)
                    {
                        result = GetPetNextReserve(petCode);
                    }
                    else
                    {
                        result = global::w.EtcFunction.a(petIndex, petCode, true);
                    }
                }
                else
                {
                    pets = new System.Data.DataTable();
                    // The adapter opens and closes its own connection during Fill, so no explicit
                    // connection is managed here.
                    sqlParts = new string[] { (string)global::g.kk.aeay(), global::w.ac.TBL_PETDATA, (string)global::g.kk.aaqe(), Strings.Replace(customer.aan, "'", "''"), (string)global::g.kk.aatj() };
                    sql = string.Concat(sqlParts);
                    adapter = new System.Data.SqlClient.SqlDataAdapter(sql, global::w.ac.ConnectionString1);
                    try
                    {
                        adapter.Fill(pets);
                    }
                    finally
                    {
                        if (adapter != null) {
                            adapter.Dispose();
                        }
                    }

                    infos = new System.Collections.Generic.List<string>();
                    try
                    {
                        rows = pets.Rows.GetEnumerator();
                        while (rows.MoveNext())
                        {
                            pet = (System.Data.DataRow)rows.Current;
                            // Each pet's index and code come from the yha() and yhm() columns.
                            // ToInteger throws on a value it cannot convert, which ends the scan
                            // through the catch below.
                            rowPetIndex = Conversions.ToInteger(pet[(string)global::g.kk.yha()]);
                            rowPetCode = Conversions.ToString(pet[(string)global::g.kk.yhm()]);
                            info = global::w.EtcFunction.a(rowPetIndex, rowPetCode, true);
                            // Every separator is removed before the emptiness test, so a result
                            // made only of separators counts as empty and is skipped.
                            if (Operators.CompareString(info.Replace((string)global::g.kk.ypl(), ""), "", false) != 0)
                            {
                                infos.Add(info);
                            }
                        }
                    }
                    finally
                    {
                        if (rows is System.IDisposable) {
                            ((System.IDisposable)rows).Dispose();
                        }
                    }

                    // Entries are compared in load order, and any entry with fewer than three
                    // parts is ignored.
                    int last = infos.Count - 1;
                    for (int i = 0; i <= last; i++)
                    {
                        infoParts = Strings.Split(infos[i], (string)global::g.kk.ypl());
                        if (infoParts.Length >= 3)
                        {
                            // The first qualifying entry is accepted without checking its date.
                            // Later entries need a parseable date and replace the held one only
                            // when strictly earlier, e.g. a candidate two days before gives
                            // DateDiff -2.
                            if (Operators.CompareString(result, "", false) == 0)
                            {
                                result = infos[i];
                            }
                            else
                            {
                                latestDate = Strings.Split(result, (string)global::g.kk.ypl())[0];
                                date = infoParts[0];
                                if (Information.IsDate(date) && DateAndTime.DateDiff(DateInterval.Day, Conversions.ToDate(latestDate), Conversions.ToDate(date)) < 0L)
                                {
                                    result = infos[i];
                                }
                            }
                        }
                    }
                }
            }
            catch (System.Exception ex)
            {
                // Any exception, including ToDate failing on a held date that does not parse,
                // discards the partial result and returns empty.
                ProjectData.SetProjectError(ex);
                result = "";
                ProjectData.ClearProjectError();
            }

            string nextReserveInfo = result;
            return nextReserveInfo;
        }

        /// <summary>
        /// Runs the same per-pet reserve query as WriteRewriteCard, filtered by petCode and today's
        /// date, and returns its first row as date, separator, time, separator, note. No rows or
        /// any exception yields empty.
        /// </summary>
        private string GetPetNextReserve(string petCode)
        {
            string nextReserve = "";
            System.Text.StringBuilder sql;
            System.Data.DataTable reserves;
            System.Data.SqlClient.SqlDataAdapter adapter;
            string date, time, note;
            string[] parts;
            try
            {
                sql = new System.Text.StringBuilder();
                sql.Append(global::g.kk.ypv() + global::w.ac.TBL_RESERVE);
                // Single quotes in petCode are doubled before it is placed inside the query's
                // string literal.
                sql.Append(global::g.kk.aate() + Strings.Replace(petCode, "'", "''") + global::g.kk.ydw());
                sql.Append(global::g.kk.abbv() + DateAndTime.Today.ToString((string)global::g.kk.ydn()) + global::g.kk.ydw());
                sql.Append((string)global::g.kk.abbx());
                reserves = new System.Data.DataTable();
                adapter = new System.Data.SqlClient.SqlDataAdapter(sql.ToString(), global::w.ac.ConnectionString1);
                try
                {
                    adapter.Fill(reserves);
                }
                finally
                {
                    if (adapter != null) {
                        adapter.Dispose();
                    }
                }

                if (reserves.Rows.Count > 0)
                {
                    // The date is used in the column's string form without a date check, while
                    // time and note fall back to empty on DBNull.
                    date = Conversions.ToString(reserves.Rows[0][(string)global::g.kk.zqn()]);
                    time = Information.IsDBNull(reserves.Rows[0][(string)global::g.kk.zqi()]) ? "" : Conversions.ToString(reserves.Rows[0][(string)global::g.kk.zqi()]);
                    note = Information.IsDBNull(reserves.Rows[0][(string)global::g.kk.abby()]) ? "" : Conversions.ToString(reserves.Rows[0][(string)global::g.kk.abby()]);
                    parts = new string[] { date, (string)global::g.kk.ypl(), time, (string)global::g.kk.ypl(), note };
                    nextReserve = string.Concat(parts);
                }
                else
                {
                    nextReserve = "";
                }
            }
            catch (System.Exception ex)
            {
                ProjectData.SetProjectError(ex);
                nextReserve = "";
                ProjectData.ClearProjectError();
            }

            string result = nextReserve;
            return result;
        }

        /// <summary>
        /// Reads a work file whose whole content should be five comma-separated fields and, when it
        /// is, passes the fifth field to the main window. The file is deleted afterwards in every
        /// case.
        /// </summary>
        private void ReadCardFile(string path)
        {
            try
            {
                try
                {
                    string content = "";
                    // The encoding is looked up by the name returned from zzp(). An unknown name
                    // throws, the inner catch swallows it, and the file is still deleted.
                    System.IO.StreamReader reader = new System.IO.StreamReader(path, System.Text.Encoding.GetEncoding((string)global::g.kk.zzp()));
                    try
                    {
                        content = reader.ReadToEnd();
                    }
                    finally
                    {
                        if (reader != null) {
                            reader.Dispose();
                        }
                    }

                    // The whole content is split with line breaks included, so a trailing newline
                    // stays part of the fifth field that is passed on.
                    string text = content;
                    var separators = new char[] { ',' };
                    string[] fields = text.Split(separators);
                    // Any other field count, such as a value that itself contains a comma, does
                    // nothing.
                    if (fields.Length == 5)
                    {
                        string cardValue = fields[4];
                        // SelectKarte on the parent runs before the child form's
                        // ShowCustomerByKarteNo, and both receive the same value.
                        global::EvviZo.My.MyProject.Forms.MDIParentStart.SelectKarte(cardValue);
                        global::EvviZo.My.MyProject.Forms.MDIParentStart.childFormCustInfo.ShowCustomerByKarteNo(cardValue);
                    }
                }
                catch (System.Exception ex)
                {
                    // Errors are swallowed here, and nothing is shown to the user.
                    ProjectData.SetProjectError(ex);
                    ProjectData.ClearProjectError();
                }
            }
            finally
            {
                // This sits in the outer finally so the work file is deleted even when reading or
                // parsing fails.
                global::w.EtcFunction.DeleteWorkFile(path);
            }
        }

        internal void HandleNotice(global::w.SpecSheetSetting notice)
        {
        }

        /// <summary>
        /// Joins two stored fragments in a fixed order and assigns them to OnOpen, replacing any
        /// script the report already had.
        /// </summary>
        private void SetReportOpenScript(ref C1.C1Report.C1Report report)
        {
            string script = "";
            script = script + global::g.kk.alpx();
            script = script + global::g.kk.alpy();
            report.OnOpen = script;
        }

        /// <summary>
        /// The two helpers write different properties of the Detail section, OnFormat and OnPrint,
        /// so their order does not change the result.
        /// </summary>
        private void SetReportDetailScripts(ref C1.C1Report.C1Report report)
        {
            SetDetailFormatScript(ref report);
            SetDetailPrintScript(ref report);
        }

        /// <summary>
        /// Splices nrw, nrs and nrm (both doubled and as it is) between stored fragments and
        /// assigns the text to the Detail section's OnFormat. For example, nrm of 4 inserts 8 at
        /// the alpq() and alpt() places before aixk() and 4 at those after it.
        /// </summary>
        private void SetDetailFormatScript(ref C1.C1Report.C1Report report)
        {
            string script = "";
            script = script + global::g.kk.alpo() + nrw + global::g.kk.alpp();
            // nrm * 2d is computed as a double, so 2.5 becomes 5, and a whole-number result is
            // written without decimals.
            script = script + global::g.kk.alpq() + Conversions.ToString(nrm * 2d) + global::g.kk.ypq();
            script = script + global::g.kk.alpr() + nrs + global::g.kk.ypq();
            script = script + global::g.kk.alps();
            script = script + global::g.kk.alpt() + Conversions.ToString(nrm * 2d) + global::g.kk.ypq();
            script = script + global::g.kk.alpu();
            script = script + global::g.kk.aixk();
            script = script + global::g.kk.alpq() + Conversions.ToString(nrm) + global::g.kk.ypq();
            script = script + global::g.kk.alpv();
            script = script + global::g.kk.alpw();
            script = script + global::g.kk.alpt() + Conversions.ToString(nrm) + global::g.kk.ypq();
            script = script + global::g.kk.aixm();
            report.Sections.Detail.OnFormat = script;
        }

        /// <summary>
        /// Builds the Detail section's OnPrint script from stored fragments. The middle block
        /// depends on a flag in the first row of nsa, and nrr - 1 is spliced in near the end.
        /// </summary>
        private void SetDetailPrintScript(ref C1.C1Report.C1Report report)
        {
            string script = "";
            script = script + global::g.kk.alow();
            script = script + global::g.kk.alox();
            script = script + global::g.kk.aixk();
            script = script + global::g.kk.aloy();
            script = script + global::g.kk.aixm();
            // Reads column yhd() of nsa's first row as a Boolean, so an empty table makes Rows[0]
            // throw. True adds a five-fragment block, while false adds only the alpc() fragment.
            if (Conversions.ToBoolean(nsa.Rows[0][(string)global::g.kk.yhd()]))
            {
                script = script + global::g.kk.aloz();
                script = script + global::g.kk.alpa();
                script = script + global::g.kk.aixk();
                script = script + global::g.kk.alpb();
                script = script + global::g.kk.aixm();
            }
            else
            {
                script = script + global::g.kk.alpc();
            }

            script = script + global::g.kk.alpd();
            script = script + global::g.kk.alpe();
            script = script + global::g.kk.aixk();
            script = script + global::g.kk.alpf();
            script = script + global::g.kk.aixm();
            script = script + global::g.kk.alpg();
            script = script + global::g.kk.alph();
            script = script + global::g.kk.aixk();
            script = script + global::g.kk.alpi();
            script = script + global::g.kk.aixm();
            script = script + global::g.kk.alpj();
            // nrr is reduced by one before insertion, e.g. nrr of 6 puts 5 into the script text.
            script = script + global::g.kk.alpk() + Conversions.ToString(nrr - 1) + global::g.kk.alpl();
            script = script + global::g.kk.alpm();
            script = script + global::g.kk.aixm();
            script = script + global::g.kk.alpn();
            report.Sections.Detail.OnPrint = script;
        }
    }
}
