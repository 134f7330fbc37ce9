/*
 * Loads the DM table once, splits its rows by SETNAMECD into one DataTable per DmType, and builds
 * display tables from those. When building, rows that share a NAZONO are merged into one summary
 * row, and fields that differ are marked. Per-type limit text and limit SQL are dispatched here,
 * along with the user-list labels, home-button drawing, the switch back to home mode, and a popup
 * calendar whose result is copied into a target text box when it closes. The constructor sets
 * every DmTable* field to null, so LoadDmTables must run before GetDmTable or ShowUserListName
 * reads them. Hiding goes through zR, which closes the calendar before raising FormHiding.
 */
namespace EvviZo
{
    using Microsoft.VisualBasic;
    using Microsoft.VisualBasic.CompilerServices;
    using System;
    using System.Collections.Generic;
    using System.Data;
    using System.Data.SqlClient;
    using System.Drawing;
    using System.Globalization;
    using System.Runtime.CompilerServices;
    using System.Windows.Forms;
    using w;

    public partial class FormDM : Form
    {
        internal virtual Label x9 { get; set; }
        internal virtual Label xx { get; set; }
        internal virtual Label xc { get; set; }
        internal virtual Label xg { get; set; }
        internal virtual Label xF { get; set; }
        internal virtual Label xb { get; set; }
        internal virtual Panel wQ { get; set; }
        internal virtual Panel w7 { get; set; }
        internal virtual GroupBox f { get; set; }
        internal virtual Label xQ { get; set; }
        internal virtual GroupBox C { get; set; }
        internal virtual RadioButton wH { get; set; }
        internal virtual RadioButton wr { get; set; }
        /// <summary>
        /// Setting this property moves the CheckedChanged handler EE from the old PetAdoptCheckBox
        /// to the new one, so only the current box stays subscribed; assigning null just unhooks
        /// the old box.
        /// </summary>
        internal virtual CheckBox ww
        {
            get
            {
                return PetAdoptCheckBox;
            }

            // Synchronized locks the instance for the whole setter, so two assignments cannot
            // interleave their unhook and hook steps.
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value2 = EE;
                CheckBox witheventsField = PetAdoptCheckBox;
                if (witheventsField != null)
                {
                    witheventsField.CheckedChanged -= value2;
                }
                PetAdoptCheckBox = value;
                // The field is read again after assignment, so the handler is attached to whatever
                // PetAdoptCheckBox now holds.
                witheventsField = PetAdoptCheckBox;
                if (witheventsField != null)
                {
                    witheventsField.CheckedChanged += value2;
                }
            }
        }
        internal virtual CheckBox w9 { get; set; }
        /// <summary>
        /// The Activated, Load and Shown handlers are hooked and every state field is reset before
        /// InitializeFormAndHandlers runs, so the fields already hold their start values when that
        /// call executes.
        /// </summary>
        public FormDM()
        {
            Activated += t3;
            Load += tJ;
            Shown += tV;
            SelectedDmType = DmType.Normal;
            otr = 0;
            ots = "";
            // Every DmTable* field is null until LoadDmTables fills it; GetDmTable and
            // ShowUserListName dereference these fields without a null check.
            DmTableNormal = null;
            DmTableFilaria = null;
            DmTableVaccine = null;
            DmTableNomi = null;
            DmTableKyoken = null;
            DmTableKyokenIssueList = null;
            DmTablePetKind = null;
            DmTableUnpaid = null;
            DmTableUser1 = null;
            DmTableUser2 = null;
            DmTableUser3 = null;
            DmTableUser4 = null;
            DmTableUser5 = null;
            DmTableListCustNo = null;
            DmTableListKana = null;
            ActiveButton = null;
            ouj = null;
            oul = false;
            oun = (string)global::g.kk.ziz();
            CalendarForm = null;
            CalendarResultBox = null;
            CalendarTargetBox = null;
            // SearchList, ImportTable and ouv start as empty tables rather than null, so right
            // after construction they can be read and report zero rows.
            SearchList = new DataTable();
            ous = null;
            ImportTable = new DataTable();
            ouv = new DataTable();
            EnteredDateText = "";
            EnteredNyukaDateText = "";
            // The four medicine lists start empty instead of null, so callers can add to them
            // without creating them first.
            FilariaMedicList = new List<string>();
            Vac1MedicList = new List<string>();
            Vac2MedicList = new List<string>();
            NomiMedicList = new List<string>();

            InitializeFormAndHandlers();
            
        }


        /// <summary>
        /// On Load the form opens on the DM choice tab.
        /// </summary>
        private void tJ(object sender, EventArgs e)
        {
            ShowDmChoiceTab();
        }

        private void bp()
        {
            // ClinicSettings.J is called before ClinicSettings.D, in that fixed order.
            ClinicSettings.J();
            ClinicSettings.D();
        }
        /// <summary>
        /// ラベルをリンクボタンに合わせて再配置する
        /// </summary>
        private void PlaceLabelOnButton(Label lab, Button bt)
        {
            // A transparent back colour lets the button's own drawn background show through behind
            // the label text.
            lab.BackColor = Color.Transparent;
            lab.ForeColor = Color.Black;
            // Adding the label to the button re-parents it, but its Top and Left still hold the
            // old parent's coordinates. Subtracting the button's position makes them
            // button-relative: a label at (120, 40) over a button at (100, 30) ends at (20, 10).
            // Calling this twice for the same pair would subtract the offset again.
            bt.Controls.Add(lab);
            lab.Top -= bt.Top;
            lab.Left -= bt.Left;
        }
        private void T(object sender, KeyEventArgs e)
        {
            // Left and Right arrow keys are marked handled, so the control does not act on them;
            // all other keys pass through.
            if (e.KeyCode == Keys.Left | e.KeyCode == Keys.Right)
            {
                e.Handled = true;
            }
        }

        /// <summary>
        /// For User1 to User5, the label shows the first row's CATEGORYNAME in bold, or 設定なし in
        /// regular style when that table has no rows. Any other DmType keeps the fresh empty table
        /// and so also shows 設定なし.
        /// </summary>
        private void ShowUserListName(DmType dmType, Label labSetCatName)
        {
            DataTable dt = new DataTable();
            switch (dmType)
            {
                case DmType.User1:
                    dt = DmTableUser1;
                    break;
                case DmType.User2:
                    dt = DmTableUser2;
                    break;
                case DmType.User3:
                    dt = DmTableUser3;
                    break;
                case DmType.User4:
                    dt = DmTableUser4;
                    break;
                case DmType.User5:
                    dt = DmTableUser5;
                    break;
                default:
                    break;
            }
            // If LoadDmTables has not yet run, dt is the null field here and reading Rows throws.
            if (dt.Rows.Count == 0)
            {
                labSetCatName.Text = "設定なし";
                // Font is immutable, so a new Font is built with the same family and size and only
                // the style changed.
                labSetCatName.Font = new Font(labSetCatName.Font.FontFamily, labSetCatName.Font.Size, FontStyle.Regular);
            }
            else
            {
                labSetCatName.Text = Conversions.ToString(dt.Rows[0]["CATEGORYNAME"]);
                labSetCatName.Font = new Font(labSetCatName.Font.FontFamily, labSetCatName.Font.Size, FontStyle.Bold);
            }
        }
        /// <summary>
        /// Handlers are stored in the oum delegate field. Synchronized add and remove keep
        /// Delegate.Combine and Delegate.Remove from racing on that field.
        /// </summary>
        public event FormHidingEventHandler FormHiding
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                oum = (FormHidingEventHandler)Delegate.Combine(oum, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                oum = (FormHidingEventHandler)Delegate.Remove(oum, value);
            }
        }
        /// <summary>
        /// The calendar is closed before subscribers hear that the form is hiding. oum is copied to
        /// a local so the null check and the call use the same delegate, even if a handler is
        /// removed in between.
        /// </summary>
        private void zR(object sender, EventArgs e)
        {
            CloseCalendarOnHiding();
            FormHidingEventHandler formHidingEvent = oum;
            if (formHidingEvent != null)
            {
                formHidingEvent(RuntimeHelpers.GetObjectValue(sender), e);
            }
        }
        /// <summary>
        /// Runs BeforeModeChange, switches MDIParentStart to home mode, then goes through zR.
        /// Because of this order, FormHiding subscribers already see the home mode.
        /// </summary>
        private void zV(object sender, EventArgs e)
        {
            global::w.EtcFunction.BeforeModeChange();
            EvviZo.My.MyProject.Forms.MDIParentStart.mode = MDIParentStart.MODE_HOME;
            zR(RuntimeHelpers.GetObjectValue(sender), e);
        }
        /// <summary>
        /// Redraws the home button with the home bitmap at (7, 8), scaled by
        /// MDIParentStart.APPSIZE. For example, a 24×24 bitmap with APPSIZE 1.5 is drawn in a 36×36
        /// area. The sender must be a Button, or the cast throws.
        /// </summary>
        private void tv(object sender, EventArgs e)
        {
            Bitmap bmp = EvviZo.My.Resources.Resources.home;
            //画像の描写領域X座標とY座標
            RectangleF rect = new RectangleF(
                new PointF(7, 8),
                new SizeF(bmp.Width * MDIParentStart.APPSIZE, bmp.Height * MDIParentStart.APPSIZE));

            global::w.EtcFunction.DrawImgGradBtn((Button)sender, bmp, rect, ac.colorsHomeBtnNormal, ac.colorsHomeBtnOnMouse);
        }
        /// <summary>
        /// Draws the same picture as tv on a mouse event; the Point(7, 8) converts implicitly to a
        /// PointF, so the rectangle is identical.
        /// </summary>
        private void wW(object sender, MouseEventArgs e)
        {
            Bitmap bmp = EvviZo.My.Resources.Resources.home;
            //画像の描写領域X座標とY座標
            RectangleF rect = new RectangleF(
                new Point(7, 8),
                new SizeF(bmp.Width * MDIParentStart.APPSIZE, bmp.Height * MDIParentStart.APPSIZE));

            global::w.EtcFunction.DrawImgGradBtn((Button)sender, bmp, rect, ac.colorsHomeBtnNormal, ac.colorsHomeBtnOnMouse);
        }

        /// <summary>
        /// The DM table is read once, and every DmTable* field gets an empty schema clone. Then,
        /// for each SETNAMECD code from 0 to the DmType count minus one, the matching rows are
        /// imported into that code's table, newest ESTDATE first. Calling this again replaces every
        /// table with fresh clones and drops their earlier contents.
        /// </summary>
        private void LoadDmTables()
        {
            using (SqlDataAdapter sqlDataAdapter = new SqlDataAdapter("SELECT * FROM " + ac.TBL_DM + " ORDER BY DMNO, FLAG DESC", ac.ConnectionString1))
            {
                DataTable dt = new DataTable();
                sqlDataAdapter.Fill(dt);
                // Clone copies only the column schema, not the rows, so each per-type table starts
                // empty.
                DmTableNormal = dt.Clone();
                DmTableFilaria = dt.Clone();
                DmTableVaccine = dt.Clone();
                DmTableNomi = dt.Clone();
                DmTableKyoken = dt.Clone();
                DmTableKyokenIssueList = dt.Clone();
                DmTablePetKind = dt.Clone();
                DmTableUnpaid = dt.Clone();
                DmTableUser1 = dt.Clone();
                DmTableUser2 = dt.Clone();
                DmTableUser3 = dt.Clone();
                DmTableUser4 = dt.Clone();
                DmTableUser5 = dt.Clone();
                DmTableListCustNo = dt.Clone();
                DmTableListKana = dt.Clone();
                // num is the last enum index: with fifteen DmType values it is 14, and the loop
                // covers codes 0 to 14 inclusive.
                int num = Enum.GetValues(typeof(DmType)).Length - 1;
                int num2 = 0;
                while (true)
                {
                    if (num2 <= num)
                    {
                        // Select filters by the numeric code (for example SETNAMECD=3) and sorts
                        // by ESTDATE descending, which overrides the SQL ORDER BY for these rows.
                        DataRow[] dataRowArray = dt.Select("SETNAMECD=" + Conversions.ToString(num2), "ESTDATE DESC");
                        DataRow[] array = dataRowArray;
                        int num3 = 0;
                        while (true)
                        {
                            if (num3 >= array.Length)
                                break;
                            DataRow row = array[num3];
                            // The code maps to a table by number: 0 is Normal, 1 Filaria, up to 14
                            // ListKana. A code with no case matches nothing here, so its rows are
                            // not imported anywhere.
                            switch (num2)
                            {
                                case 0:
                                    DmTableNormal.ImportRow(row);
                                    break;
                                case 1:
                                    DmTableFilaria.ImportRow(row);
                                    break;
                                case 2:
                                    DmTableVaccine.ImportRow(row);
                                    break;
                                case 3:
                                    DmTableNomi.ImportRow(row);
                                    break;
                                case 4:
                                    DmTableKyoken.ImportRow(row);
                                    break;
                                case 5:
                                    DmTableKyokenIssueList.ImportRow(row);
                                    break;
                                case 6:
                                    DmTablePetKind.ImportRow(row);
                                    break;
                                case 7:
                                    DmTableUnpaid.ImportRow(row);
                                    break;
                                case 8:
                                    DmTableUser1.ImportRow(row);
                                    break;
                                case 9:
                                    DmTableUser2.ImportRow(row);
                                    break;
                                case 10:
                                    DmTableUser3.ImportRow(row);
                                    break;
                                case 11:
                                    DmTableUser4.ImportRow(row);
                                    break;
                                case 12:
                                    DmTableUser5.ImportRow(row);
                                    break;
                                case 13:
                                    DmTableListCustNo.ImportRow(row);
                                    break;
                                case 14:
                                    DmTableListKana.ImportRow(row);
                                    break;
                            }
                            ++num3;
                        }
                        ++num2;
                        continue;
                    }
                    break;
                }
            }
        }
        /// <summary>
        /// 相談履歴を新しい順に調べ、指定した文字と一致する項目のステップ番号を返す
        /// 見つからない場合は-1を返す
        /// </summary>
        private int FindConsultStepNo(int custNo, string moji)
        {
            DataTable dt = new DataTable();
            string[] strQuery = new string[5]
            {
                "SELECT * FROM ",
                null,
                null,
                null,
                null
            };
            strQuery[1] = ac.TBL_CONSULT_HISTORY;
            strQuery[2] = " WHERE CUSTNO=";
            strQuery[3] = Conversions.ToString(custNo);
            strQuery[4] = " ORDER BY ISSDATE DESC";
            // custNo is concatenated into the query as integer text; the adapter opens and closes
            // the connection itself during Fill.
            using (SqlDataAdapter s = new SqlDataAdapter(string.Concat(strQuery), ac.ConnectionString1))
            {
                s.Fill(dt);
            }
            int result = -1;
            int num = 0;
            int num2 = dt.Rows.Count - 1;
            int num3 = num;
            while (true)
            {
                if (num3 <= num2)
                {
                    DataRow row = dt.Rows[num3];
                    int num4 = 1;
                    while (true)
                    {
                        string colInputDate = "FNNO" + Conversions.ToString(num4) + "BLANKM";
                        // DBNull slots are skipped, so an empty slot never matches, even when moji
                        // is empty.
                        if (!Information.IsDBNull(row[colInputDate]))
                        {
                            // Equals is called on the boxed column value, so only a string value
                            // equal to moji character for character matches.
                            if (row[colInputDate].Equals(moji))
                            {
                                result = Conversions.ToInteger(row["FNNO" + Conversions.ToString(num4) + "STEPNO"]);
                                break;
                            }
                        }
                        // Slot numbers run from 1 to 12; the check after the increment stops the
                        // inner loop once slot 12 has been tried.
                        num4 = checked(num4 + 1);
                        if (num4 > 12)
                        {
                            break;
                        }
                    }
                    // Found is detected by result leaving -1, so a stored step number of -1 would
                    // look like no match, and the search would go on to older rows.
                    if (result != -1)
                    {
                        break;
                    }
                    num3 = checked(num3 + 1);
                    continue;
                }
                break;
            }
            return result;
        }
        /// <summary>
        /// Normal to PetKind select their loaded table; any other DmType keeps the new empty table,
        /// which is returned unchanged. If the first row's column named by global::g.kk.airk()
        /// equals global::g.kk.aauo(), rows are grouped by NAZONO and reordered. Otherwise the
        /// field's own table instance is returned, not a copy.
        /// </summary>
        private DataTable GetDmTable(DmType dmType)
        {
            DataTable dt = new DataTable();
            switch (dmType)
            {
                case DmType.Normal:
                    dt = DmTableNormal;
                    break;
                case DmType.Filaria:
                    dt = DmTableFilaria;
                    break;
                case DmType.Vaccine:
                    dt = DmTableVaccine;
                    break;
                case DmType.Nomi:
                    dt = DmTableNomi;
                    break;
                case DmType.Kyoken:
                    dt = DmTableKyoken;
                    break;
                case DmType.KyokenIssueList:
                    dt = DmTableKyokenIssueList;
                    break;
                case DmType.PetKind:
                    dt = DmTablePetKind;
                    break;
            }
            DataTable importFromArrayList;
            if (dt.Rows.Count > 0)
            {
                // An empty table skips this branch; when the first row does not match, the loaded
                // table is returned as it is.
                if (dt.Rows[0][(string)global::g.kk.airk()].Equals(global::g.kk.aauo()))
                {
                    DataTable f = dt.Clone();
                    DataTable dtNotU = dt.Clone();
                    // Sorting by NAZONO and then UNO, both descending, makes each NAZONO group
                    // adjacent; the row imported first for a group, and kept as its summary, is
                    // the one with the highest UNO.
                    DataRow[] dataRowNotUList = dt.Select(null, "NAZONO DESC, UNO DESC");
                    for (int i = 0; i < dataRowNotUList.Length; i++)
                    {
                        DataRow row = dataRowNotUList[i];
                        dtNotU.ImportRow(row);
                    }
                    // dt becomes the sorted copy, and dtNotU is emptied so it can be reused later
                    // as the output table.
                    dt = dtNotU.Copy();
                    dtNotU.Clear();
                    // The ja-JP culture with IgnoreWidth makes NAME2 values that differ only in
                    // full-width against half-width characters compare as equal.
                    CultureInfo info = new CultureInfo("ja-JP");
                    int num = 0;
                    int num2 = dt.Rows.Count - 1;
                    int num3 = num;
                    while (true)
                    {
                        if (num3 <= num2)
                        {
                            DataRow dr = dt.Rows[num3];
                            if (num3 > 0)
                            {
                                DataRow dr2 = dt.Rows[num3 - 1];
                                // Each row is compared only with the row just before it. A row
                                // with the same NAZONO adds no new row; it only changes the
                                // group's summary row, which is the last row in f.
                                if (Conversions.ToInteger(dr["NAZONO"]) == Conversions.ToInteger(dr2["NAZONO"]))
                                {
                                    if (!Conversions.ToString(dr["ZOKUSEIMEMO"]).Equals(Conversions.ToString(dr2["ZOKUSEIMEMO"])))
                                    {
                                        DataRow dr3 = f.Rows[f.Rows.Count - 1];
                                        DataRow obj2 = dr3;
                                        string colItemName = "ZOKUSEIMEMO";
                                        // A ZOKUSEIMEMO that differs from the previous row's is
                                        // appended with 、 as separator. Memos A, B, B give A、B;
                                        // memos A, B, A give A、B、A.
                                        obj2[colItemName] = Operators.ConcatenateObject(dr3[colItemName], "、" + Conversions.ToString(dr["ZOKUSEIMEMO"]));
                                    }
                                    if (Operators.CompareString(Conversions.ToString(dr["SENTEN"]), Conversions.ToString(dr2["SENTEN"]), false) != 0)
                                    {
                                        // A field that differs within a group is replaced by the
                                        // marker ◆1; IMAGECD is numeric, so it is set to -1
                                        // instead.
                                        f.Rows[f.Rows.Count - 1]["SENTEN"] = "◆1";
                                    }
                                    if (Conversions.ToInteger(dr["IMAGECD"]) != Conversions.ToInteger(dr2["IMAGECD"]))
                                    {
                                        f.Rows[f.Rows.Count - 1]["IMAGECD"] = -1;
                                    }
                                    if (!Conversions.ToString(dr["ZIP1"]).Equals(Conversions.ToString(dr2["ZIP1"])))
                                    {
                                        f.Rows[f.Rows.Count - 1]["ZIP1"] = "◆1";
                                    }
                                    if (!Conversions.ToString(dr["ADDRESS1"]).Equals(Conversions.ToString(dr2["ADDRESS1"])))
                                    {
                                        f.Rows[f.Rows.Count - 1]["ADDRESS1"] = "◆1";
                                    }
                                    if (!Conversions.ToString(dr["NAME1"]).Equals(Conversions.ToString(dr2["NAME1"])))
                                    {
                                        f.Rows[f.Rows.Count - 1]["NAME1"] = "◆1";
                                    }
                                    // OWNERNAME is compared only for Filaria; NAME2 only for
                                    // Filaria, Vaccine and Nomi; LINE only for the Kyoken types;
                                    // PET only for PetKind.
                                    if (dmType == DmType.Filaria && Operators.CompareString(Conversions.ToString(dr["OWNERNAME"]), Conversions.ToString(dr2["OWNERNAME"]), false) != 0)
                                    {
                                        f.Rows[f.Rows.Count - 1]["OWNERNAME"] = "◆1";
                                    }
                                    if (dmType == DmType.Filaria | dmType == DmType.Vaccine | dmType == DmType.Nomi)
                                    {
                                        int num4 = string.Compare(Conversions.ToString(dr["NAME2"]), Conversions.ToString(dr2["NAME2"]), info, CompareOptions.IgnoreWidth);
                                        if (num4 != 0)
                                        {
                                            f.Rows[f.Rows.Count - 1]["NAME2"] = "◆1";
                                        }
                                    }
                                    if (dmType == DmType.Kyoken | dmType == DmType.KyokenIssueList)
                                    {
                                        if (!Conversions.ToString(dr["LINE"]).Equals(Conversions.ToString(dr2["LINE"])))
                                        {
                                            f.Rows[f.Rows.Count - 1]["LINE"] = "◆1";
                                        }
                                        // For the Kyoken types, LINEKAISU is marked ◆1 for every
                                        // group with more than one row, whatever the values are.
                                        f.Rows[f.Rows.Count - 1]["LINEKAISU"] = "◆1";
                                    }
                                    if (dmType == DmType.PetKind && !Conversions.ToString(dr["PET"]).Equals(Conversions.ToString(dr2["PET"])))
                                    {
                                        f.Rows[f.Rows.Count - 1]["PET"] = "◆1";
                                    }
                                }
                                else
                                {
                                    f.ImportRow(dr);
                                }
                            }
                            else
                            {
                                // The first row never has a predecessor, so it always starts a new
                                // group.
                                f.ImportRow(dr);
                            }
                            num3++;
                            continue;
                        }
                        break;
                    }
                    // dtNotU is reset to f's schema with no rows and then receives the rows in
                    // their final order.
                    dtNotU = f.Clone();

                    // The category text is read from the first sorted row of the column named by
                    // global::g.kk.aekc(), and it decides the output order.
                    string setNameDmCat = Conversions.ToString(dt.Rows[0][(string)global::g.kk.aekc()]);
                    // 特別教室の場合、事前２、事前７、事前１４を先に作る
                    if (setNameDmCat.Contains("特別教室保定管理案内"))
                    {
                        DataRow[] array = f.Select("DMCAT=2", "ESTDATE DESC");
                        for (int i = 0; i < array.Length; i++)
                        {
                            DataRow row = array[i];
                            dtNotU.ImportRow(row);
                        }
                        DataRow[] array2 = f.Select("DMCAT=7", "ESTDATE DESC");
                        for (int i = 0; i < array2.Length; i++)
                        {
                            DataRow row = array2[i];
                            dtNotU.ImportRow(row);
                        }
                        DataRow[] array3 = f.Select("DMCAT=14", "ESTDATE DESC");
                        for (int i = 0; i < array3.Length; i++)
                        {
                            DataRow row = array3[i];
                            dtNotU.ImportRow(row);
                        }
                    }else if(setNameDmCat.Contains("犬の予防接種") | setNameDmCat.Contains("犬レプト") | setNameDmCat.Contains("猫の予防接種") | setNameDmCat.Contains("猫レプト") | setNameDmCat.Contains("相談記録出力（型なし）"))
                    {
                        DataRow[] array = f.Select("DMCAT=0", "ESTDATE DESC");
                        for (int i = 0; i < array.Length; i++)
                        {
                            DataRow row = array[i];
                            dtNotU.ImportRow(row);
                        }
                        DataRow[] array2 = f.Select("DMCAT=1", "ESTDATE DESC");
                        for (int i = 0; i < array2.Length; i++)
                        {
                            DataRow row = array2[i];
                            dtNotU.ImportRow(row);
                        }
                        DataRow[] array3 = f.Select("DMCAT=2", "ESTDATE DESC");
                        for (int i = 0; i < array3.Length; i++)
                        {
                            DataRow row = array3[i];
                            dtNotU.ImportRow(row);
                        }
                    }
                    else
                    {
                        // Every other category keeps all merged rows, ordered only by ESTDATE
                        // descending.
                        DataRow[] array = f.Select(null, "ESTDATE DESC");
                        for (int i = 0; i < array.Length; i++)
                        {
                            DataRow row = array[i];
                            dtNotU.ImportRow(row);
                        }
                    }
                    // The merged result is a copy, so callers changing it do not change the loaded
                    // per-type table.
                    dt = dtNotU.Copy();
                }
                importFromArrayList = dt;
            }
            else
            {
                importFromArrayList = dt;
            }
            return importFromArrayList;
        }
        /// <summary>
        /// 制限項目を文字列に出力する。
        /// </summary>
        private string GetLimitText(DmType dmType)
        {
            string text = "";
            switch (dmType)
            {
                case DmType.Normal:
                    text = null;
                    break;
                case DmType.Filaria:
                    text = GetLimitText_Filaria();
                    break;
                case DmType.Vaccine:
                    text = Conversions.ToString(GetLimitText_Vaccine());
                    break;
                case DmType.Nomi:
                    text = Conversions.ToString(GetLimitText_Nomi());
                    break;
                case DmType.Kyoken:
                    text = Conversions.ToString(GetLimitText_Kyoken());
                    break;
                case DmType.KyokenIssueList:
                    text = Conversions.ToString(GetLimitText_KyokenIssueList());
                    break;
                case DmType.PetKind:
                    text = Conversions.ToString(GetLimitText_PetKind());
                    break;
                case DmType.Unpaid:
                    text = null;
                    break;
                case DmType.User1:
                    break;
                case DmType.User2:
                    break;
                case DmType.User3:
                    break;
                case DmType.User4:
                    break;
                case DmType.User5:
                    break;
                case DmType.ListCustNo:
                    text = GetLimitText_ListCustNo();
                    break;
                case DmType.ListKana:
                    text = GetLimitText_ListKana();
                    break;
            }
            return text;
        }
        /// <summary>
        /// 制限項目のSQLを作成して返す
        /// </summary>
        private string GetLimitSql(DmType dmType)
        {
            string text = "";
            switch (dmType)
            {
                case DmType.Normal:
                    text = null;
                    break;
                case DmType.Filaria:
                    text = null;
                    break;
                case DmType.Vaccine:
                    text = null;
                    break;
                case DmType.Nomi:
                    text = GetLimitSql_Nomi();
                    break;
                case DmType.Kyoken:
                    text = GetLimitSql_Kyoken();
                    break;
                case DmType.KyokenIssueList:
                    text = GetLimitSql_KyokenIssueList();
                    break;
                case DmType.PetKind:
                    text = GetLimitSql_PetKind();
                    break;
                case DmType.Unpaid:
                    break;
                case DmType.User1:
                    break;
                case DmType.User2:
                    break;
                case DmType.User3:
                    break;
                case DmType.User4:
                    break;
                case DmType.User5:
                    break;
                case DmType.ListCustNo:
                    text = GetLimitSql_ListCustNo();
                    break;
                case DmType.ListKana:
                    text = GetLimitSql_ListKana();
                    break;
            }
            return text;
        }
        /// <summary>
        /// txtFrom is normalised with EtcFunction.ToFullDate. If that gives a non-empty date, txtTo
        /// becomes the day before the same day one month later: the 15th gives the 14th of the next
        /// month. If the result is empty, a message is shown and txtTo is left unchanged.
        /// </summary>
        private void SetOneMonthRange(TextBox txtFrom, TextBox txtTo)
        {
            string TextBoxDate1 = EtcFunction.ToFullDate(txtFrom.Text);
            if (Operators.CompareString(TextBoxDate1, "", false) != 0)
            {
                TextBox obj2 = txtTo;
                DateTime dateTime = Conversions.ToDate(TextBoxDate1);
                // AddMonths clamps to month end, so day 31 of a month followed by a 30-day month
                // becomes the 30th and then the 29th. The round trip through ToString("d") drops
                // the time part before yyyy/MM/dd formatting.
                obj2.Text = Conversions.ToDate(dateTime.AddMonths(1).ToString("d")).AddDays(-1).ToString("yyyy/MM/dd");
            }
            else
            {
                MessageBox.Show("日の項目は、入力が必須です。", "入力確認", MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
            }
        }
        /// <summary>
        /// The image is cleared from the previously active button before the sender gets
        /// ActiveButtonImage, so only one button shows it at a time. The sender must be a Button.
        /// </summary>
        private void t6(object sender, EventArgs e)
        {
            if (ActiveButton != null)
            {
                ActiveButton.Image = null;
            }
            ActiveButton = (Button)sender;
            ActiveButton.Image = ActiveButtonImage;
            ActiveButton.Focus();
        }
        /// <summary>
        /// The popup is placed in screen coordinates just below the text box: one pixel left,
        /// Height minus two pixels down. It opens on the box's date, or on today if the text is not
        /// a date. Each call replaces CalendarTargetBox, CalendarResultBox and CalendarForm.
        /// </summary>
        private void ShowCalendar(TextBox txt, Form CalledForm)
        {
            CalendarTargetBox = txt;
            Point pnt = txt.PointToScreen(new Point(-1, txt.Height - 2));
            DateTime dt;
            if (!Information.IsDate(txt.Text))
            {
                dt = DateAndTime.Today;
            }
            else
            {
                dt = Conversions.ToDate(txt.Text);
            }

            // A hidden TextBox is passed by ref as the result channel: FormCalendar writes the
            // chosen date into it, and FormCalendarClosed reads it.
            CalendarResultBox = new TextBox();
            CalendarResultBox.Text = "";
            CalendarForm = new FormCalendar(pnt, ref CalendarResultBox, dt);
            CalendarForm.FormClosed += FormCalendarClosed;
            CalendarForm.Show(CalledForm);
        }
        private void FormCalendarClosed(object sender, FormClosedEventArgs e)
        {
            // An empty result means nothing was chosen, so the target keeps its text. The target
            // is enabled and focused only when a date comes back.
            if (Operators.CompareString(CalendarResultBox.Text, "", false) != 0)
            {
                CalendarTargetBox.Text = CalendarResultBox.Text;
                CalendarTargetBox.Enabled = true;
                CalendarTargetBox.Focus();
            }
            // The calendar form and the result box are disposed whether or not a date was chosen;
            // the fields still refer to the disposed objects until ShowCalendar runs again.
            CalendarForm.Dispose();
            CalendarResultBox.Dispose();
        }

        private void EX(object sender, EventArgs e)
        {
            // EX checks all targets and EN clears them, both through CheckAllTargets.
            CheckAllTargets(true);
        }

        private void EN(object sender, EventArgs e)
        {
            CheckAllTargets(false);
        }

        private void ED(object sender, EventArgs e)
        {
        }
        /// <summary>
        /// The label is shown only when strDate falls before the due date str期日. With a due date on
        /// the 10th and a date on the 8th, DateDiff gives -2, so the label becomes visible. If
        /// either string fails to parse, the label's visibility is left as it was.
        /// </summary>
        private void ShowOverdueLabel(string str期日, string strDate, Label labItem)
        {
            // The non-short-circuit & runs both TryParse calls, so tmpd1 and tmpd2 are both
            // assigned before the check.
            if (DateTime.TryParse(str期日, out DateTime tmpd1) & (DateTime.TryParse(strDate, out DateTime tmpd2)))
            {
                int 日数差 = ((int)DateAndTime.DateDiff(DateInterval.Day, tmpd1, tmpd2, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1));
                labItem.Visible = (日数差 < 0);
            }
        }
    }
}
