/*
 * Builds the display fragments of a consultation history entry and routes clicks on their links to
 * edit, delete, label and certificate actions. Each Build method loads a template from the first
 * row of a query on ConnectionString2 and passes it through CleanTemplate. It then fills
 * placeholders with values from a DataRow or from record queries on ConnectionString1, and lets
 * InsertLinkTags add kind, tag and id markers next to the template's headings. The Dispatch
 * methods compare an incoming tag with the shared CertificateLink, LabelLink, EditLink and
 * DeleteLink fields and call the matching action with the id. EditVitalSign, EditBloodExam,
 * DeleteBloodExam and DeleteComment check the license first; refusals and a saved vital edit end
 * with RefreshConsultDay.
 */
namespace EvviZo {
    using global::Microsoft.VisualBasic;
    using global::Microsoft.VisualBasic.CompilerServices;
    
    
    public partial class FormConsultHistory : global::System.Windows.Forms.Form {
        
        /// <summary>
        /// 文字列中の各見出しの直前に、種別タグ・元タグ・IDを挿入します。
        /// </summary>
        private void InsertLinkTags(ref global::System.String text, global::System.String sourceTag, global::System.Int32 id) {
            // Inserts the type tag, the source tag and the id before each of four headings. The
            // tag text is built the same way each time; only the type field (CertificateLink, LabelLink, EditLink or DeleteLink)
            // differs.
            global::System.String marker = (string)global::g.kk.ansu();
            // Each heading is found with IndexOf on the current text, so only its first occurrence
            // gets tags. Because text is reassigned after every Insert, each later search runs
            // over the already-extended string and its positions stay consistent. A heading that
            // is not found leaves the text unchanged for that kind. The caller's string is
            // replaced through ref, so callers pass the template they will go on filling.
            global::System.Int32 position = text.IndexOf((string)global::g.kk.abtx());
            if (position > 0) {
                // Tags go directly after the last marker that starts before the heading, not at
                // the heading itself. For example, if the marker is three characters long and its
                // last occurrence before the heading starts at index 10, the tag text is inserted
                // at index 13.
                global::System.Int32 insertAt = text.LastIndexOf(marker, position) + marker.Length;
                text = text.Insert(insertAt, (string)global::g.kk.anwl() + this.CertificateLink + (string)global::g.kk.aazi() + sourceTag + (string)global::g.kk.aazi() + Conversions.ToString(id) + (string)global::g.kk.xua());
            }
            position = text.IndexOf((string)global::g.kk.abtz());
            if (position > 0) {
                global::System.Int32 insertAt = text.LastIndexOf(marker, position) + marker.Length;
                text = text.Insert(insertAt, (string)global::g.kk.anwl() + this.LabelLink + (string)global::g.kk.aazi() + sourceTag + (string)global::g.kk.aazi() + Conversions.ToString(id) + (string)global::g.kk.xua());
            }
            position = text.IndexOf((string)global::g.kk.abub());
            if (position > 0) {
                global::System.Int32 insertAt = text.LastIndexOf(marker, position) + marker.Length;
                text = text.Insert(insertAt, (string)global::g.kk.anwl() + this.EditLink + (string)global::g.kk.aazi() + sourceTag + (string)global::g.kk.aazi() + Conversions.ToString(id) + (string)global::g.kk.xua());
            }
            position = text.IndexOf((string)global::g.kk.abud());
            if (position > 0) {
                global::System.Int32 insertAt = text.LastIndexOf(marker, position) + marker.Length;
                text = text.Insert(insertAt, (string)global::g.kk.anwl() + this.DeleteLink + (string)global::g.kk.aazi() + sourceTag + (string)global::g.kk.aazi() + Conversions.ToString(id) + (string)global::g.kk.xua());
            }
        }
        
        /// <summary>
        /// Loads the template from the first row of the query built around w.ac.wG, cleans it, and
        /// tags it with SoapKind and the row's history id. It then fills the time, attending and
        /// vital placeholders. The tags are inserted before any row value is substituted, so the
        /// heading search only sees template text.
        /// </summary>
        private global::System.String BuildSoapHtml(global::System.Data.DataRow row) {
            global::System.String format = "";
            global::System.Data.SqlClient.SqlDataAdapter adapter = new global::System.Data.SqlClient.SqlDataAdapter((string)global::g.kk.aofi() + global::w.ac.wG + (string)global::g.kk.yqa(), global::w.ac.ConnectionString2);
            try {
                global::System.Data.DataTable table = new global::System.Data.DataTable();
                adapter.Fill(table);
                format = Conversions.ToString(table.Rows[0][(string)global::g.kk.aofj()]);
            }
            finally {
                if (adapter != null) ((global::System.IDisposable)(adapter)).Dispose();
            }
            format = this.CleanTemplate(format);
            global::System.Int32 historyId = Conversions.ToInteger(row[(string)global::g.kk.ahax()]);
            this.InsertLinkTags(ref format, this.SoapKind, historyId);
            // The default time text is kept whenever the stamp column is DBNull or its value is
            // not exactly 14 characters long.
            global::System.String time = (string)global::g.kk.zqj();
            if (!Information.IsDBNull(row[(string)global::g.kk.anfx()])) {
                global::System.String stamp = Conversions.ToString(row[(string)global::g.kk.anfx()]);
                // Characters 8–9 and 10–11 of the stamp are joined with the kk.zfm() separator.
                // For example, a stamp whose characters 8 to 11 are 0930 yields 09, the separator,
                // then 30.
                if (stamp.Length == 14) {
                    time = stamp.Substring(8, 2) + (string)global::g.kk.zfm() + stamp.Substring(10, 2);
                }
            }
            global::System.String attending = "";
            if (!Information.IsDBNull(row[(string)global::g.kk.aher()])) {
                attending = Conversions.ToString(row[(string)global::g.kk.aher()]);
            }
            format = format.Replace((string)global::g.kk.antj(), time);
            format = format.Replace((string)global::g.kk.antl(), attending);
            // The vital-sign fragment is built from the same row and nested into this template.
            // Nothing here catches, so an exception inside BuildVitalHtml also ends this method.
            format = format.Replace((string)global::g.kk.ansl(), this.BuildVitalHtml(row));
            return format;
        }
        
        /// <summary>
        /// Fills a second template with formatted vital values from the row. Each value falls back
        /// to the kk.alju() text when its column is zero or not numeric. DBNull counts as not
        /// numeric, because IsNumeric returns false for it.
        /// </summary>
        private global::System.String BuildVitalHtml(global::System.Data.DataRow row) {
            global::System.String format = "";
            global::System.Data.SqlClient.SqlDataAdapter adapter = new global::System.Data.SqlClient.SqlDataAdapter((string)global::g.kk.aoff() + global::w.ac.wG + (string)global::g.kk.yqa(), global::w.ac.ConnectionString2);
            try {
                global::System.Data.DataTable table = new global::System.Data.DataTable();
                adapter.Fill(table);
                format = Conversions.ToString(table.Rows[0][(string)global::g.kk.anwb()]);
            }
            finally {
                if (adapter != null) ((global::System.IDisposable)(adapter)).Dispose();
            }
            format = this.CleanTemplate(format);
            // Two fixed substrings are removed from the cleaned template before any placeholder is
            // filled.
            format = format.Replace((string)global::g.kk.xtt(), "");
            format = format.Replace((string)global::g.kk.abtp(), "");
            global::System.String styleText = (string)global::g.kk.aofg();
            global::System.String weightText;
            global::System.String weightUnit;
            global::System.String temperatureText;
            global::System.String pulseText;
            global::System.String respirationText;
            // The style text is swapped for the kk.aofh() variant whenever MDIParentStart.APPSIZE
            // is anything other than exactly 1.
            if (MDIParentStart.APPSIZE != 1f) {
                styleText = (string)global::g.kk.aofh();
            }
            if (Versioned.IsNumeric(row[(string)global::g.kk.actd()])) {
                global::System.Decimal weight = Conversions.ToDecimal(row[(string)global::g.kk.actd()]);
                // Weights strictly between 0 and 1 are multiplied by 1000 and shown with the
                // kk.abul() unit; for example, 0.45 becomes 450 before formatting. Exactly 0 gets
                // the fallback text. Values of 1 or more, and negative values, keep the kk.abuj()
                // unit and are shown as stored.
                if (weight > decimal.Zero && weight < decimal.One) {
                    weightUnit = (string)global::g.kk.abul();
                    weightText = (weight * 1000m).ToString((string)global::g.kk.yfx());
                }
                else {
                    weightUnit = (string)global::g.kk.abuj();
                    if (weight != decimal.Zero) {
                        weightText = weight.ToString((string)global::g.kk.yfx());
                    }
                    else {
                        weightText = (string)global::g.kk.alju();
                    }
                }
            }
            else {
                weightUnit = (string)global::g.kk.abuj();
                weightText = (string)global::g.kk.alju();
            }
            if (Versioned.IsNumeric(row[(string)global::g.kk.ambd()])) {
                global::System.Decimal temperature = Conversions.ToDecimal(row[(string)global::g.kk.ambd()]);
                if (temperature != decimal.Zero) {
                    temperatureText = temperature.ToString((string)global::g.kk.yfx());
                }
                else {
                    temperatureText = (string)global::g.kk.alju();
                }
            }
            else {
                temperatureText = (string)global::g.kk.alju();
            }
            if (Versioned.IsNumeric(row[(string)global::g.kk.ambf()])) {
                // Conversions.ToInteger rounds a fractional value to the nearest integer, with
                // halves going to the even neighbour, so 72.5 shows as 72 and 73.5 as 74. The zero
                // check runs on the rounded value, so 0.4 falls back to the kk.alju() text.
                // Respiration below is handled the same way.
                global::System.Int32 pulse = Conversions.ToInteger(row[(string)global::g.kk.ambf()]);
                if (pulse != 0) {
                    pulseText = Conversions.ToString(pulse);
                }
                else {
                    pulseText = (string)global::g.kk.alju();
                }
            }
            else {
                pulseText = (string)global::g.kk.alju();
            }
            if (Versioned.IsNumeric(row[(string)global::g.kk.ambh()])) {
                global::System.Int32 respiration = Conversions.ToInteger(row[(string)global::g.kk.ambh()]);
                if (respiration != 0) {
                    respirationText = Conversions.ToString(respiration);
                }
                else {
                    respirationText = (string)global::g.kk.alju();
                }
            }
            else {
                respirationText = (string)global::g.kk.alju();
            }
            // Placeholders are replaced in a fixed order. Each Replace covers every occurrence, so
            // a placeholder may appear more than once in the template.
            format = format.Replace((string)global::g.kk.anwf(), styleText);
            format = format.Replace((string)global::g.kk.anwg(), weightText);
            format = format.Replace((string)global::g.kk.anwh(), weightUnit);
            format = format.Replace((string)global::g.kk.anwi(), temperatureText);
            format = format.Replace((string)global::g.kk.anwj(), pulseText);
            format = format.Replace((string)global::g.kk.anwk(), respirationText);
            return format;
        }
        
        /// <summary>
        /// Only the EditLink tag triggers an action; any other tag is ignored for vital entries.
        /// The comparison is binary, so case must match.
        /// </summary>
        private void DispatchVitalLink(global::System.String tag, global::System.Int32 id) {
            if (Operators.CompareString(tag, this.EditLink, false) == 0) {
                this.EditVitalSign(id);
            }
        }
        
        /// <summary>
        /// バイタル情報を編集画面で編集し、データベースに保存します。
        /// </summary>
        private void EditVitalSign(global::System.Int32 historyId) {
            // Nothing is read or shown when the license check fails. Otherwise the row is looked
            // up in the in-memory VitalTable and copied into a DataSet_Vital, with DBNull columns
            // mapped to 0 or an empty string. It is then edited in DialogVitalAddEdit and written
            // back only when the dialog reports Edited.
            if (!global::w.EtcFunction.CheckLicense(true)) {
                return ;
            }
            global::System.Data.DataRow[] rows = this.VitalTable.Select((string)global::g.kk.amzx() + Conversions.ToString(historyId));
            if (rows.Length == 0) {
                // If the record is gone from the local table, the user is told and the view is
                // rebuilt by RefreshConsultDay before returning.
                global::System.Windows.Forms.MessageBox.Show((string)global::g.kk.aofd(), (string)global::g.kk.aofe(), global::System.Windows.Forms.MessageBoxButtons.OK, global::System.Windows.Forms.MessageBoxIcon.Asterisk);
                this.RefreshConsultDay();
                return ;
            }
            // If the filter matches several rows, only the first is edited.
            global::System.Data.DataRow row = rows[0];
            DataSet_Vital vital = new DataSet_Vital();
            if (!Information.IsDBNull(row[(string)global::g.kk.actd()])) {
                vital.bw = Conversions.ToDouble(row[(string)global::g.kk.actd()]);
            }
            else {
                vital.bw = 0d;
            }
            if (!Information.IsDBNull(row[(string)global::g.kk.ambd()])) {
                vital.bt = Conversions.ToDouble(row[(string)global::g.kk.ambd()]);
            }
            else {
                vital.bt = 0d;
            }
            if (!Information.IsDBNull(row[(string)global::g.kk.ambf()])) {
                vital.p_rate = Conversions.ToInteger(row[(string)global::g.kk.ambf()]);
            }
            else {
                vital.p_rate = 0;
            }
            if (!Information.IsDBNull(row[(string)global::g.kk.ambh()])) {
                vital.r_rate = Conversions.ToInteger(row[(string)global::g.kk.ambh()]);
            }
            else {
                vital.r_rate = 0;
            }
            if (!Information.IsDBNull(row[(string)global::g.kk.aher()])) {
                vital.attending = Conversions.ToString(row[(string)global::g.kk.aher()]);
            }
            else {
                vital.attending = "";
            }
            vital.history_id = Conversions.ToInteger(row[(string)global::g.kk.ahax()]);
            vital.date = Conversions.ToString(row[(string)global::g.kk.ahbi()]);
            DialogVitalAddEdit dialog = new DialogVitalAddEdit(vital);
            // Any dialog result other than Edited leaves both the database and the view untouched.
            if (dialog.ShowDialog() != DialogVitalAddEdit.Result.Edited) {
                return ;
            }
            try {
                // The values written are the ones the dialog holds after editing, not the copy
                // built above. The write goes through ConnectionString1, the same connection the
                // record queries in this class use.
                vital = dialog.ds_vtl;
                global::System.Data.SqlClient.SqlConnection cn = new global::System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1);
                try {
                    cn.Open();
                    global::System.Data.SqlClient.SqlCommand cmd = cn.CreateCommand();
                    // The UPDATE from BuildVitalUpdateSql(vital) and the follow-up command in a(cmd, vital) share
                    // one transaction. If either one throws, Commit is skipped, and disposing the
                    // connection rolls both back.
                    cmd.Transaction = cn.BeginTransaction();
                    cmd.CommandText = this.BuildVitalUpdateSql(vital);
                    cmd.ExecuteNonQuery();
                    this.a(cmd, vital);
                    cmd.Transaction.Commit();
                }
                finally {
                    if (cn != null) ((global::System.IDisposable)(cn)).Dispose();
                }
            }
            catch (global::System.Exception ex) {
                // On any exception the error text is shown and the method returns before
                // DispThumbnails and RefreshConsultDay. The view then still shows the state from
                // before the edit.
                ProjectData.SetProjectError(ex);
                global::System.Windows.Forms.MessageBox.Show((string)global::g.kk.aofb() + ex.Message, (string)global::g.kk.aofc(), global::System.Windows.Forms.MessageBoxButtons.OK, global::System.Windows.Forms.MessageBoxIcon.Exclamation);
                ProjectData.ClearProjectError();
                return ;
            }
            // Thumbnails are redrawn from the edited values before the consultation day is
            // reloaded.
            this.DispThumbnails(vital);
            this.RefreshConsultDay();
        }
        
        /// <summary>
        /// Scans the lines for ones containing the kk.aofa() text. For each match, the second field
        /// after splitting on the kk.zae() separator is parsed as the id and passed to the integer
        /// overload. An empty list, or one with no matching line, yields an empty string.
        /// </summary>
        private global::System.String BuildCommentHtml(global::System.Collections.Generic.List<global::System.String> lines) {
            if (lines.Count == 0) {
                return "";
            }
            global::System.String result = "";
            for (global::System.Int32 index = 0; index <= lines.Count - 1; index++) {
                if (lines[index].Contains((string)global::g.kk.aofa())) {
                    // Conversions.ToInteger throws if the second field is not numeric, and Split
                    // yields no second field when the separator is absent. Each matching line must
                    // therefore carry the separator followed by a number.
                    global::System.Int32 examId = Conversions.ToInteger(Strings.Split(lines[index], (string)global::g.kk.zae(), -1, CompareMethod.Binary)[1]);
                    result = this.BuildCommentHtml(examId);
                }
            }
            return result;
        }
        
        /// <summary>
        /// Queries the comment record first. When none exists, it returns an empty string before
        /// any template query is made.
        /// </summary>
        private global::System.String BuildCommentHtml(global::System.Int32 examId) {
            global::System.Data.DataTable comments = new global::System.Data.DataTable();
            global::System.Data.SqlClient.SqlDataAdapter adapter = new global::System.Data.SqlClient.SqlDataAdapter((string)global::g.kk.ypv() + global::w.ac.TBL_COMMENT + (string)global::g.kk.anfu() + Conversions.ToString(examId) + (string)global::g.kk.yqa(), global::w.ac.ConnectionString1);
            try {
                adapter.Fill(comments);
            }
            finally {
                if (adapter != null) ((global::System.IDisposable)(adapter)).Dispose();
            }
            if (comments.Rows.Count == 0) {
                return "";
            }
            global::System.String format = "";
            global::System.Data.SqlClient.SqlDataAdapter formatAdapter = new global::System.Data.SqlClient.SqlDataAdapter((string)global::g.kk.aoez() + global::w.ac.wG + (string)global::g.kk.yqa(), global::w.ac.ConnectionString2);
            try {
                global::System.Data.DataTable table = new global::System.Data.DataTable();
                formatAdapter.Fill(table);
                format = Conversions.ToString(table.Rows[0][(string)global::g.kk.anrr()]);
            }
            finally {
                if (formatAdapter != null) ((global::System.IDisposable)(formatAdapter)).Dispose();
            }
            format = this.CleanTemplate(format);
            // Tags are inserted before any record value is substituted, so the heading search only
            // sees template text.
            this.InsertLinkTags(ref format, this.CommentKind, examId);
            global::System.Data.DataRow row = comments.Rows[0];
            global::System.String item1 = Conversions.ToString(row[(string)global::g.kk.anru()]);
            global::System.String item2;
            global::System.String item3;
            global::System.String item4;
            global::System.String item5;
            // Each of the two flag columns maps to the kk.aikb() text when true and to an empty
            // string when false.
            if (Conversions.ToBoolean(row[(string)global::g.kk.anrv()])) {
                item2 = (string)global::g.kk.aikb();
            }
            else {
                item2 = "";
            }
            if (Conversions.ToBoolean(row[(string)global::g.kk.anrw()])) {
                item3 = (string)global::g.kk.aikb();
            }
            else {
                item3 = "";
            }
            if (!Information.IsDBNull(row[(string)global::g.kk.acso()])) {
                item4 = Conversions.ToString(row[(string)global::g.kk.acso()]);
            }
            else {
                item4 = "";
            }
            if (!Information.IsDBNull(row[(string)global::g.kk.afvl()])) {
                item5 = Conversions.ToString(row[(string)global::g.kk.afvl()]);
            }
            else {
                item5 = "";
            }
            // Every kk.ypq() occurrence in the fifth value is rewritten to kk.anrp() before
            // substitution; the other values are inserted as stored.
            item5 = item5.Replace((string)global::g.kk.ypq(), (string)global::g.kk.anrp());
            format = format.Replace((string)global::g.kk.anrx(), item1);
            format = format.Replace((string)global::g.kk.ansb(), item2);
            format = format.Replace((string)global::g.kk.ansc(), item3);
            format = format.Replace((string)global::g.kk.ansd(), item4);
            format = format.Replace((string)global::g.kk.anse(), item5);
            return format;
        }
        
        /// <summary>
        /// Edit goes to i(id) and delete to DeleteComment. Certificate and label tags are ignored
        /// for comments.
        /// </summary>
        private void DispatchCommentLink(global::System.String tag, global::System.Int32 id) {
            if (Operators.CompareString(tag, this.EditLink, false) == 0) {
                this.i(id);
            }
            else if (Operators.CompareString(tag, this.DeleteLink, false) == 0) {
                this.DeleteComment(id);
            }
        }
        
        private void DeleteComment(global::System.Int32 id) {
            if (!global::w.EtcFunction.CheckLicense(true)) {
                return ;
            }
            global::System.String message = "";
            // The record is checked as a medical memo before a confirmation message is built and
            // passed with the id to exportMemoMainLogic(first, second, id).
            if (!this.CheckRequestState(FormConsultHistory.ConsultTypeEnum.MedicalMemo, id, ref message)) {
                // On refusal, the text that CheckRequestState wrote into message through ref is
                // shown, and RefreshConsultDay reloads the day's entries.
                global::System.Windows.Forms.MessageBox.Show(message, (string)global::g.kk.aoex(), global::System.Windows.Forms.MessageBoxButtons.OK, global::System.Windows.Forms.MessageBoxIcon.Exclamation);
                this.RefreshConsultDay();
            }
            else {
                // The two kk strings are handed with the id to exportMemoMainLogic; no database
                // work happens in this method itself.
                global::System.String first = (string)global::g.kk.anoc();
                global::System.String second = (string)global::g.kk.afvt();
                this.exportMemoMainLogic(first, second, id);
            }
        }
        
        /// <summary>
        /// Sorts the lines into five kinds by the marker text each contains and parses each id from
        /// the second field after splitting on kk.zae(). It then builds one fragment per kind
        /// inside a shared outer template.
        /// </summary>
        private global::System.String BuildExamsHtml(global::System.Collections.Generic.List<global::System.String> lines) {
            if (lines.Count == 0) {
                return "";
            }
            global::System.Collections.Generic.List<global::System.Int32> firstIds = new global::System.Collections.Generic.List<global::System.Int32>();
            // -1 marks the second and third kinds as absent; at most one id is kept for each of
            // them.
            global::System.Int32 secondId = -1;
            global::System.Int32 thirdId = -1;
            global::System.Collections.Generic.List<global::System.Int32> fourthIds = new global::System.Collections.Generic.List<global::System.Int32>();
            global::System.Collections.Generic.List<global::System.Int32> fifthIds = new global::System.Collections.Generic.List<global::System.Int32>();
            
            for (global::System.Int32 index = 0; index <= lines.Count - 1; index++) {
                if (lines[index].Contains((string)global::g.kk.aoer())) {
                    firstIds.Add(Conversions.ToInteger(Strings.Split(lines[index], (string)global::g.kk.zae(), -1, CompareMethod.Binary)[1]));
                }
            }
            if (firstIds.Count > 0) {
                // The first-kind ids are post-processed by OrderBloodExamIds before use, unlike the other id
                // lists.
                firstIds = this.OrderBloodExamIds(firstIds);
            }
            // The break keeps only the first matching line, so later lines of the second kind are
            // ignored; the third kind below works the same way.
            for (global::System.Int32 index = 0; index <= lines.Count - 1; index++) {
                if (lines[index].Contains((string)global::g.kk.aoes())) {
                    secondId = Conversions.ToInteger(Strings.Split(lines[index], (string)global::g.kk.zae(), -1, CompareMethod.Binary)[1]);
                    break;
                }
            }
            for (global::System.Int32 index = 0; index <= lines.Count - 1; index++) {
                if (lines[index].Contains((string)global::g.kk.aoet())) {
                    thirdId = Conversions.ToInteger(Strings.Split(lines[index], (string)global::g.kk.zae(), -1, CompareMethod.Binary)[1]);
                    break;
                }
            }
            for (global::System.Int32 index = 0; index <= lines.Count - 1; index++) {
                if (lines[index].Contains((string)global::g.kk.aoeu())) {
                    fourthIds.Add(Conversions.ToInteger(Strings.Split(lines[index], (string)global::g.kk.zae(), -1, CompareMethod.Binary)[1]));
                }
            }
            for (global::System.Int32 index = 0; index <= lines.Count - 1; index++) {
                if (lines[index].Contains((string)global::g.kk.aoev())) {
                    fifthIds.Add(Conversions.ToInteger(Strings.Split(lines[index], (string)global::g.kk.zae(), -1, CompareMethod.Binary)[1]));
                }
            }
            // When no line matched any kind, the outer template is never queried and an empty
            // string is returned.
            if (firstIds.Count == 0 && secondId == -1 && thirdId == -1 && fourthIds.Count == 0 && fifthIds.Count == 0) {
                return "";
            }
            global::System.String format = "";
            global::System.Data.SqlClient.SqlDataAdapter adapter = new global::System.Data.SqlClient.SqlDataAdapter((string)global::g.kk.aoew() + global::w.ac.wG + (string)global::g.kk.yqa(), global::w.ac.ConnectionString2);
            try {
                global::System.Data.DataTable table = new global::System.Data.DataTable();
                adapter.Fill(table);
                format = Conversions.ToString(table.Rows[0][(string)global::g.kk.anvx()]);
            }
            finally {
                if (adapter != null) ((global::System.IDisposable)(adapter)).Dispose();
            }
            format = this.CleanTemplate(format);
            // Fragments are appended in a fixed kind order, blood tests first, whatever order
            // their lines had in the input. The joined text fills the kk.anwa() placeholder of the
            // outer template.
            global::System.Text.StringBuilder content = new global::System.Text.StringBuilder();
            if (firstIds.Count > 0) {
                content.Append(this.BuildBloodExamsHtml(firstIds));
            }
            if (secondId != -1) {
                content.Append(this.BuildFilaExamHtml(secondId));
            }
            if (thirdId != -1) {
                content.Append(this.BuildNekoExamHtml(thirdId));
            }
            if (fourthIds.Count > 0) {
                content.Append(this.BuildNyoExamsHtml(fourthIds));
            }
            if (fifthIds.Count > 0) {
                content.Append(this.BuildBenExamsHtml(fifthIds));
            }
            return format.Replace((string)global::g.kk.anwa(), content.ToString());
        }
        
        /// <summary>
        /// Loads the per-exam template once and passes it to BuildBloodExamHtml for each id in list
        /// order. String.Replace and Insert return new strings, so every call starts from the same
        /// unfilled template.
        /// </summary>
        private global::System.String BuildBloodExamsHtml(global::System.Collections.Generic.List<global::System.Int32> ids) {
            global::System.Text.StringBuilder content = new global::System.Text.StringBuilder();
            global::System.String format = "";
            global::System.Data.SqlClient.SqlDataAdapter adapter = new global::System.Data.SqlClient.SqlDataAdapter((string)global::g.kk.aoeq() + global::w.ac.wG + (string)global::g.kk.yqa(), global::w.ac.ConnectionString2);
            try {
                global::System.Data.DataTable table = new global::System.Data.DataTable();
                adapter.Fill(table);
                format = Conversions.ToString(table.Rows[0][(string)global::g.kk.anvw()]);
            }
            finally {
                if (adapter != null) ((global::System.IDisposable)(adapter)).Dispose();
            }
            format = this.CleanTemplate(format);
            foreach (global::System.Int32 id in ids) {
                content.Append(this.BuildBloodExamHtml(id, format));
            }
            return content.ToString();
        }
        
        /// <summary>
        /// Looks up the exam record in TBL_BLOOD_EXAM on ConnectionString1. An id with no row
        /// contributes an empty string, so the remaining exams in the list are still shown.
        /// </summary>
        private global::System.String BuildBloodExamHtml(global::System.Int32 bloodExamId, global::System.String format) {
            global::System.Data.DataTable exams = new global::System.Data.DataTable();
            global::System.Data.SqlClient.SqlDataAdapter adapter = new global::System.Data.SqlClient.SqlDataAdapter((string)global::g.kk.ypv() + global::w.ac.TBL_BLOOD_EXAM + (string)global::g.kk.acfw() + Conversions.ToString(bloodExamId) + (string)global::g.kk.yqa(), global::w.ac.ConnectionString1);
            try {
                adapter.Fill(exams);
            }
            finally {
                if (adapter != null) ((global::System.IDisposable)(adapter)).Dispose();
            }
            if (exams.Rows.Count == 0) {
                return "";
            }
            global::System.Data.DataRow row = exams.Rows[0];
            global::System.String items;
            if (!Information.IsDBNull(row[(string)global::g.kk.anvu()])) {
                items = Conversions.ToString(row[(string)global::g.kk.anvu()]);
            }
            else {
                // A DBNull items column is replaced with the same default text BuildSoapHtml uses
                // for a missing time.
                items = (string)global::g.kk.zqj();
            }
            format = format.Replace((string)global::g.kk.anvv(), items);
            // Tags are inserted after the items text is substituted, so here the heading search
            // also runs over the record's own text.
            this.InsertLinkTags(ref format, this.BloodExamKind, bloodExamId);
            return format;
        }
        
        /// <summary>
        /// All four link tags are handled here; the extra text argument is used only by the edit
        /// path.
        /// </summary>
        private void DispatchBloodExamLink(global::System.String tag, global::System.Int32 id, global::System.String text) {
            if (Operators.CompareString(tag, this.CertificateLink, false) == 0) {
                this.OpenBloodExamCertificateSetting(id);
            }
            else if (Operators.CompareString(tag, this.LabelLink, false) == 0) {
                this.m(id);
            }
            else if (Operators.CompareString(tag, this.EditLink, false) == 0) {
                this.EditBloodExam(id, text);
            }
            else if (Operators.CompareString(tag, this.DeleteLink, false) == 0) {
                this.DeleteBloodExam(id);
            }
        }
        
        /// <summary>
        /// The layout file must exist under PATH_RESOURCE_DIR. Otherwise its full path is shown in
        /// a warning and the method returns before the cursor is changed.
        /// </summary>
        internal void PrintBloodCertificate(DialogPrintSettingBloodCerti settings, global::System.Int32 targetId, global::System.Int32 mode) {
            global::System.String layoutPath = global::System.IO.Path.GetFullPath(global::w.ac.PATH_RESOURCE_DIR + (string)global::g.kk.aoep());
            if (!global::System.IO.File.Exists(layoutPath)) {
                global::System.String message = (string)global::g.kk.aemc() + layoutPath + (string)global::g.kk.aemd();
                global::System.Windows.Forms.MessageBox.Show(message, (string)global::g.kk.aeme(), global::System.Windows.Forms.MessageBoxButtons.OK, global::System.Windows.Forms.MessageBoxIcon.Exclamation);
                return ;
            }
            this.Cursor = global::System.Windows.Forms.Cursors.WaitCursor;
            // A null report skips printing; in both cases the cursor is set back to the default
            // afterwards.
            global::C1.C1Report.C1Report report = this.MakeBloodCertificate(layoutPath, settings, targetId, mode);
            if (report != null) {
                this.PrintCertificate(settings, report);
            }
            this.Cursor = global::System.Windows.Forms.Cursors.Default;
        }
        
        private void EditBloodExam(global::System.Int32 id, global::System.String text) {
            if (!global::w.EtcFunction.CheckLicense(true)) {
                return ;
            }
            global::System.String message = "";
            // CheckRequestState must allow the blood test before the editor opens. On refusal its
            // message is shown and the day is reloaded.
            if (!this.CheckRequestState(FormConsultHistory.ConsultTypeEnum.BloodExam, id, ref message)) {
                global::System.Windows.Forms.MessageBox.Show(message, (string)global::g.kk.anqs(), global::System.Windows.Forms.MessageBoxButtons.OK, global::System.Windows.Forms.MessageBoxIcon.Exclamation);
                this.RefreshConsultDay();
            }
            else {
                DialogKensaAddEdit dialog = new DialogKensaAddEdit(text, this.CurrentKarte, id);
                // The closing handler is attached before ShowDialog, so it runs when the modal
                // editor closes. The notice appears only when the dialog's is_edited flag is set,
                // and no reload is made here.
                dialog.FormClosing += new global::System.Windows.Forms.FormClosingEventHandler(this.frm_kensa_addedit_FormClosing);
                dialog.ShowDialog();
                if (dialog.is_edited) {
                    global::w.EtcFunction.ShowNotice((string)global::g.kk.anqt());
                }
            }
        }
        
        private void DeleteBloodExam(global::System.Int32 id) {
            if (!global::w.EtcFunction.CheckLicense(true)) {
                return ;
            }
            global::System.String message = "";
            // The same check is made as in the blood-test editor. Here a success builds a message
            // pair for exportMemoMainLogic(first, second, id) instead of opening the editor.
            if (!this.CheckRequestState(FormConsultHistory.ConsultTypeEnum.BloodExam, id, ref message)) {
                global::System.Windows.Forms.MessageBox.Show(message, (string)global::g.kk.anqp(), global::System.Windows.Forms.MessageBoxButtons.OK, global::System.Windows.Forms.MessageBoxIcon.Exclamation);
                this.RefreshConsultDay();
            }
            else {
                // The message pair and id go to exportMemoMainLogic, the same routine
                // DeleteComment calls, but with different kk strings.
                global::System.String first = (string)global::g.kk.anqq();
                global::System.String second = (string)global::g.kk.anqr();
                this.exportMemoMainLogic(first, second, id);
            }
        }
    }
}
