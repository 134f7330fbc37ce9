/*
 * Drives the spreadsheet form's grids, date boxes and tabs. The owner-draw handlers pick a cell
 * style from column names and flag columns, and one of them also draws a small mark over flagged
 * date cells. The Enter handlers store the box text in textBeforeEdit so the TextChanged validator
 * can put it back when a date fails its check. prepareTables builds the ratio tables rci and rcj
 * from rch and the second table in rcg, and the tab, mode and sales-load methods route user
 * actions to the matching loaders.
 */
namespace EvviZo {
    using System;
    using System.Collections.Generic;
    using System.Data;
    using System.Data.SqlClient;
    using System.Drawing;
    using System.Windows.Forms;
    using Microsoft.VisualBasic.CompilerServices;

    public partial class FormSpreadsheet : System.Windows.Forms.Form {
        private DropDownItems frm_item;

        /// <summary>
        /// 入力された日付を書式化して表示する
        /// エラー時はダイアログを出力し、元の値に戻す
        /// </summary>
        /// <param name="sender"> 
        /// 起動元オブジェクト
        /// </param>
        /// <param name="e">イベント</param>
        private void prcTxbYyyyMm_TextChanged(object sender, EventArgs e) {
            // The handler is wired to date boxes only, so the cast assumes the sender is a
            // TextBox.
            System.Windows.Forms.TextBox txbYyyyMm = (System.Windows.Forms.TextBox)sender;
            string msg = "";

            // Yyyymm項目のバリチェック
            if (global::w.EtcFunction.CheckDate(txbYyyyMm.Text, ref msg)) {
                // The accepted input is rewritten in a fixed format. Assigning a different string
                // raises TextChanged again, so the handler runs a second time on the formatted
                // text.
                txbYyyyMm.Text = Conversions.ToDate(txbYyyyMm.Text).ToString((string)global::g.kk.ydn());
                RefreshSheet(false);
            }
            else {
                DialogDefault dialog = new DialogDefault(msg, (string)global::g.kk.yxp(), MessageBoxButtons.OK, SystemIcons.Exclamation);
                dialog.ShowDialog(this);
                txbYyyyMm.Focus();
                // Restores the value saved by prcTxbYyyyMm_Enter. A bad entry therefore returns to
                // what the box held when it got focus, not to an empty box.
                txbYyyyMm.Text = textBeforeEdit;
                return;
            }
        }

        /// <summary>
        /// セルのフォーマットの設定を行う
        /// </summary>
        /// <param name="sender">元オブジェクト</param>
        /// <param name="e">イベント</param>
        private void flex_OwnerDrawCell(object sender, C1.Win.C1FlexGrid.OwnerDrawCellEventArgs e) {
            C1.Win.C1FlexGrid.C1FlexGrid flexGrid = (C1.Win.C1FlexGrid.C1FlexGrid)sender;

            // ヘッダー行は対象外
            if (e.Row < flexGrid.Rows.Fixed || e.Col < flexGrid.Cols.Fixed) {
                return;
            }

            // Rows whose aefc flag is false are styled by row parity and column. Flagged rows take
            // one of two row-wide styles, chosen by the afcn flag.
            if (!Conversions.ToBoolean(flexGrid[e.Row, (string)global::g.kk.aefc()])) {
                if (e.Row % 2 == 0) {
                    // On even rows only the yjk column is styled, and only when its value is
                    // nonzero after the yzd suffix is stripped and the text is parsed as a number.
                    if (Operators.CompareString(flexGrid.Cols[e.Col].Name, (string)global::g.kk.yjk(), false) == 0 &&
                        Conversions.ToInteger(global::w.EtcFunction.CastNumericFromCurrencyStr(flexGrid[e.Row, e.Col].ToString().Replace((string)global::g.kk.yzd(), ""))) != 0) {
                        e.Style = flexGrid.Styles[StyleTotalHeader2];
                    }
                }
                else {
                    string cname1 = flexGrid.Cols[e.Col].Name;

                    if (Operators.CompareString(cname1, (string)global::g.kk.aeee(), false) == 0) {
                        object item = flexGrid[e.Row, e.Col];
                        if (item != null) {
                            // The sign picks the style: a positive value gives StylePanelBack, a
                            // negative one gives StyleMonthBorder, and zero keeps the default.
                            int UTIWAKE = Conversions.ToInteger(global::w.EtcFunction.CastNumericFromCurrencyStr(Conversions.ToString(item)));

                            if (UTIWAKE > 0) {
                                e.Style = flexGrid.Styles[StylePanelBack];
                            }
                            else if (UTIWAKE < 0) {
                                e.Style = flexGrid.Styles[StyleMonthBorder];
                            }
                        }
                    }
                    else if (Operators.CompareString(cname1, (string)global::g.kk.yjg(), false) == 0 ||
                        Operators.CompareString(cname1, (string)global::g.kk.yjq(), false) == 0) {
                        e.Style = flexGrid.Styles[StyleMonthBorderFooter];
                    }
                }
            }
            else if (Conversions.ToBoolean(flexGrid[e.Row, (string)global::g.kk.afcn()])) {
                e.Style = flexGrid.Styles[OutputStartFormat];
            }
            else {
                e.Style = flexGrid.Styles[StyleTotalHeader1];
            }
        }

        private void flexZeroPutLine_OwnerDrawCell(object sender, C1.Win.C1FlexGrid.OwnerDrawCellEventArgs e) {
            C1.Win.C1FlexGrid.C1FlexGrid FGrid = (C1.Win.C1FlexGrid.C1FlexGrid)sender;

            if (e.Row == 1) {
                if ((e.Col == 3 | e.Col == 5)) {
                    e.Style = FGrid.Styles[StyleType];
                }
            }
        }

        /// <summary>
        /// 無効日付のセルの描画の設定を行う
        /// </summary>
        /// <param name="sender">元オブジェクト</param>
        /// <param name="e">イベント</param>
        private void flexZeroOwnerDraw_OwnerDrawCell(object sender, C1.Win.C1FlexGrid.OwnerDrawCellEventArgs e) {
            // Sets the cell style first, then draws the cell itself and finally overlays the mark.
            // That order puts the style into the drawn cell and leaves the mark on top of it.
            C1.Win.C1FlexGrid.C1FlexGrid flexGrid = (C1.Win.C1FlexGrid.C1FlexGrid)sender;

            // ヘッダー行は対象外
            if (e.Row < flexGrid.Rows.Fixed | e.Col < flexGrid.Cols.Fixed) {
                return;
            }

            string cname = flexGrid.Cols[e.Col].Name;

            // The StyleInfo highlight applies to the aeev column when its value, with the yzd
            // suffix stripped, parses as nonzero.
            if (Operators.CompareString(cname, (string)global::g.kk.aeev(), false) == 0) {
                if (Conversions.ToInteger(global::w.EtcFunction.CastNumericFromCurrencyStr(flexGrid[e.Row, e.Col].ToString().Replace((string)global::g.kk.yzd(), ""))) != 0) {
                    e.Style = flexGrid.Styles[StyleInfo];
                }
            }

            e.DrawCell();

            if (Operators.CompareString(cname, (string)global::g.kk.afbm(), false) == 0) {
                // Each date column has its own flag column, looked up by name. A true flag adds
                // the mark drawn by OWND_RectRound_Invalid_Date.
                if (Conversions.ToBoolean(flexGrid[e.Row, flexGrid.Cols.IndexOf((string)global::g.kk.afbn())])) {
                    OWND_RectRound_Invalid_Date(e);
                }
            }
            else if (Operators.CompareString(cname, (string)global::g.kk.afbo(), false) == 0) {
                if (Conversions.ToBoolean(flexGrid[e.Row, flexGrid.Cols.IndexOf((string)global::g.kk.zll())])) {
                    OWND_RectRound_Invalid_Date(e);
                }
            }
            else if (Operators.CompareString(cname, (string)global::g.kk.afbp(), false) == 0) {
                if (Conversions.ToBoolean(flexGrid[e.Row, flexGrid.Cols.IndexOf((string)global::g.kk.afbq())])) {
                    OWND_RectRound_Invalid_Date(e);
                }
            }

            // 描画済みのためHandledをTrue
            e.Handled = true;
        }

        /// <summary>
        /// 無効日付のセルに図形を描く
        /// </summary>
        /// <param name="e"></param>
        private void OWND_RectRound_Invalid_Date(C1.Win.C1FlexGrid.OwnerDrawCellEventArgs e) {
            // Draws a two-segment tick inside the cell bounds. The joint sits one pixel left of
            // the horizontal centre and a third of the height above the bottom. For Left 100,
            // Right 160, Top 20, Bottom 50 the joint is (129, 40), the left end (126, 37) and the
            // right end (132, 32).
            Pen pen1 = new Pen(Color.FromArgb(64, 64, 96), 2);
            Point Pt3 = new Point(e.Bounds.Left + (int)Math.Round(((double)(e.Bounds.Right - e.Bounds.Left)) / 2) - 1, e.Bounds.Bottom - (int)Math.Round(((double)(e.Bounds.Bottom - e.Bounds.Top)) / 3));
            Point Pt1 = new Point(Pt3.X - 3, Pt3.Y - 3);
            Point Pt2 = new Point(Pt3.X + 3, Pt3.Y - 8);
            e.Graphics.DrawLines(pen1, new[] { Pt1, Pt3, Pt2 });
            // The pen is created on every draw call, so it is disposed here.
            pen1.Dispose();
        }

        private void ButtonMode_GotFocus(object sender, EventArgs e) {
            // modeButton tracks the one highlighted mode button. The old one goes back to its
            // visual-style color before the newly focused button is tinted with semi-transparent
            // red (alpha 110).
            global::w.EtcFunction.BeforeModeChange();

            if (modeButton != null) {
                modeButton.UseVisualStyleBackColor = true;
            }

            modeButton = (Button)sender;
            modeButton.BackColor = Color.FromArgb(110, 255, 0, 0);
        }

        private void btn_MouseLeave(object sender, EventArgs e) {
        }

        /// <summary>
        /// 1行目の1列目にカスタムスタイルを設定
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void SetCustomStyle_Row0(object sender, C1.Win.C1FlexGrid.OwnerDrawCellEventArgs e) {
            C1.Win.C1FlexGrid.C1FlexGrid flexGrid = (C1.Win.C1FlexGrid.C1FlexGrid)sender;

            // The header style is applied only to cell (0,1), and only while the rcd flag is set.
            if (e.Row == 0 && e.Col == 1 && rcd) {
                e.Style = flexGrid.Styles[StyleHeader];
            }
        }

        /// <summary>
        /// 日付項目にて、入力項目データを保存
        /// 入力チェック時に元の値を保持する
        /// </summary>
        /// <param name="sender"> 
        /// 起動元オブジェクト
        /// </param>
        /// <param name="e">イベント</param>
        private void prcDateItem_Enter(object sender, EventArgs e) {
            System.Windows.Forms.TextBox dInputItem = (System.Windows.Forms.TextBox)sender;
            // Saves the text before editing so a failed date check can restore it.
            textBeforeEdit = dInputItem.Text;
            dInputItem.SelectAll();
        }

        private void btn_MouseMove(object sender, MouseEventArgs e) {
        }

        private void clearFlags() {
            // Puts every display filter back to its off state; the credit-card filter becomes an
            // empty string.
            isDispCreditCardOnly = false;
            filterCreditCard = "";
            isDispExclude = false;
            filterInsAnicom = false;
            filterInsIpet = false;
            filterInsPf = false;
        }

        private void btnShosai_GotFocus(object sender, EventArgs e) {
            // Works like ButtonMode_GotFocus but keeps its own field, so a detail button and a
            // mode button can be highlighted at the same time.
            global::w.EtcFunction.BeforeModeChange();

            if (detailButton != null) {
                detailButton.UseVisualStyleBackColor = true;
            }

            detailButton = (Button)sender;
            detailButton.BackColor = Color.FromArgb(110, 255, 0, 0);
        }

        private void prepareTables() {
            // prepareSummaryGrid and prepareWariTBi both read rch and rcg[1], so those tables must
            // already hold data when this sequence reaches them.
            WA();
            prepareSummaryGrid();
            prepareWariTBi();
            W3();
            WJ();
        }

        private void tsHeader_MeasureTab(object sender, C1.Win.C1Command.MeasureTabEventArgs e) {
            e.Width = 150;
        }

        private void prepareSummaryGrid() {
            // rci copies rch's schema with no rows, and the aecj column's type is then replaced
            // before any row is added.
            rci = rch.Clone();
            rci.Columns[(string)global::g.kk.aecj()].DataType = Type.GetType((string)global::g.kk.aehk());
            DataTable dtA = rcg[1];
            int nRows = rch.Rows.Count;
            int nCols = rch.Columns.Count;

            // Reads dtA row by row using rch's row count, so dtA needs at least as many rows as
            // rch. Column 0 is copied as a label, and every later column becomes rch divided by
            // dtA times 100.
            for (int i = 0; i <= nRows - 1; i++) {
                object[] rowValues = new object[nCols - 1 + 1];
                rowValues[0] = dtA.Rows[i][(string)global::g.kk.aecp()];

                for (int j = 1; j <= nCols - 1; j++) {
                    decimal dd = Conversions.ToDecimal(dtA.Rows[i][j]);

                    // A zero divisor yields 0 instead of a divide-by-zero. Otherwise, for example,
                    // 30 over 120 gives 25.
                    if (dd == 0) {
                        rowValues[j] = 0m;
                    }
                    else {
                        decimal s = Conversions.ToDecimal(rch.Rows[i][j]);
                        decimal wari = s / dd * 100m;
                        rowValues[j] = wari;
                    }
                }

                // Row を追加する
                rci.Rows.Add(rowValues);
            }
        }

        private void prepareWariTBi() {
            rcj = new DataTable();
            rcj = rch.Copy();
            // The eight added columns receive the formatted ratios. Source column c is written to
            // index c plus rch's column count minus 1, so column 1 lands in the first added
            // column. dtA must therefore have no more than eight data columns.
            rcj.Columns.Add((string)global::g.kk.aeyj(), Type.GetType((string)global::g.kk.aayp()));
            rcj.Columns.Add((string)global::g.kk.aect(), Type.GetType((string)global::g.kk.aayp()));
            rcj.Columns.Add((string)global::g.kk.aecv(), Type.GetType((string)global::g.kk.aayp()));
            rcj.Columns.Add((string)global::g.kk.aecx(), Type.GetType((string)global::g.kk.aayp()));
            rcj.Columns.Add((string)global::g.kk.aecz(), Type.GetType((string)global::g.kk.aayp()));
            rcj.Columns.Add((string)global::g.kk.aedb(), Type.GetType((string)global::g.kk.aayp()));
            rcj.Columns.Add((string)global::g.kk.aeyk(), Type.GetType((string)global::g.kk.aayp()));
            rcj.Columns.Add((string)global::g.kk.aede(), Type.GetType((string)global::g.kk.aayp()));
            DataTable dtA = rcg[1];
            int r = 0;
            int lastRow = dtA.Rows.Count - 1;

            for (int r0 = r; r0 <= lastRow; r0 += 1) {
                for (int c = 1, loopTo = dtA.Columns.Count - 1; c <= loopTo; c += 1) {
                    decimal dd = Conversions.ToDecimal(dtA.Rows[r0][c]);
                    decimal wari = default;

                    if (dd != 0) {
                        wari = Conversions.ToDecimal(rch.Rows[r0][c]) / dd;
                    }

                    // A zero ratio, including one from a zero divisor, is shown blank. Any other
                    // ratio is multiplied by 100, formatted with aens and given the yzd suffix,
                    // the same suffix the draw handlers strip before parsing.
                    rcj.Rows[r0][c + rch.Columns.Count - 1] = (wari == 0) ? "" : (wari * 100).ToString((string)global::g.kk.aens()) + (string)global::g.kk.yzd();
                }
            }

            // 最終行を削除
            rcj.Rows.RemoveAt(rcj.Rows.Count - 1);
        }

        /// <summary>
        /// 2行目と、2行ごとに交互の行にスタイルを設定する
        /// </summary>
        /// <param name="sender">対象グリッドセル</param>
        /// <param name="e">セル描画時の情報</param>
        private void SetZebraOwnerDraw(object sender,
            C1.Win.C1FlexGrid.OwnerDrawCellEventArgs e) {

            C1.Win.C1FlexGrid.C1FlexGrid dataGridView = (C1.Win.C1FlexGrid.C1FlexGrid)sender;

            if (e.Row < -1 | e.Col < -1) {
                return;
            }

            // Row 1 takes the footer style on every column except 0. Other rows alternate in
            // pairs: integer division puts rows 2–3 in group 1 (styled) and rows 4–5 in group 2
            // (unstyled).
            if (e.Row == 1) {
                if (e.Col > 0) {
                    e.Style = dataGridView.Styles[StyleFooter];
                }
            }
            else if ((e.Row / 2) % 2 == 1) {
                e.Style = dataGridView.Styles[CaptionBeginMonth];
            }
        }

        /// <summary>
        /// 表示データ種別に応じた処理を呼び出す
        /// </summary>
        /// <param name="index"></param>
        private void setupByDispType(int index) {
            // Only two data types and their sub-types draw a graph. Any other combination leaves
            // the display unchanged.
            if (dispDataType == DispDataType.SalesAndWosales) {
                switch (dispSalesType) {
                    case DispSalesType.Both:
                        {
                            DrawSalesAndWosalesGraph(index);
                            break;
                        }

                    case DispSalesType.Sales:
                        {
                            DrawSalesGraph(index);
                            break;
                        }

                    case DispSalesType.WoSales:
                        {
                            DrawWosalesGraph(index);
                            break;
                        }
                }
            }
            else if (dispDataType == DispDataType.PayAndIns) {
                switch (dispPayInsType) {
                    case DispPayInsType.Both:
                        {
                            DrawPayAndInsGraph(index);
                            break;
                        }

                    case DispPayInsType.Payment:
                        {
                            DrawPaymentGraph(index);
                            break;
                        }

                    case DispPayInsType.Ins:
                        {
                            DrawInsGraph(index);
                            break;
                        }
                }
            }
        }

        private void prcMode_GotFocus(object sender, EventArgs e) {
            WJ();
        }

        private void tsData_MeasureTab(object sender, C1.Win.C1Command.MeasureTabEventArgs e) {
            // The tab width scales with the application size factor. For APPSIZE 1.25 the product
            // is 187.5, which rounds to 188.
            e.Width = (int)Math.Round(150f * MDIParentStart.APPSIZE);
        }

        private void tabMain_SelectedIndexChanging(object sender, C1.Win.C1Command.SelectedIndexChangingEventArgs e) {
            // The tab content is loaded during the Changing event using the incoming index, before
            // the new tab is actually shown.
            changeTab(e.NewIndex);
        }

        /// <summary>
        /// 選択されたタブに応じた表示処理を行う
        /// </summary>
        /// <param name="index">タブの番号</param>
        private void changeTab(int index) {
            // Each tab first sets its default period and then loads its data. Indexes other than
            // 0–2 do nothing.
            switch (index) {
                case 0:
                    SetDefaultDay();
                    LoadDaySales();
                    break;
                case 1:
                    SetDefaultMonth();
                    LoadMonthSales(true);
                    break;
                case 2:
                    SetDefaultYearBeginMonth();
                    LoadYearSales();
                    break;
            }
        }

        private void prcTxbYyyyMm_Enter(object sender, EventArgs e) {
            System.Windows.Forms.TextBox txbYyyyMm = (System.Windows.Forms.TextBox)sender;
            textBeforeEdit = txbYyyyMm.Text;
            txbYyyyMm.SelectAll();
        }

        private void btnJisseki_MouseMove(object sender, MouseEventArgs e) {
        }

        /// <summary>
        /// キーが重複する行を除いたテーブルを表示する
        /// </summary>
        /// <param name="name"></param>
        private void showDistinctRows(string name) {
            // Clone gives the schema without rows. For each zhz key only the first row in rbd's
            // order is kept, and later rows with the same key are skipped.
            DataTable tbl = rbd.Clone();
            List<int> keys = new List<int>();

            foreach (DataRow row in rbd.Rows) {
                int key = Conversions.ToInteger(row[(string)global::g.kk.zhz()]);

                // List.Contains scans linearly, so the cost grows with the square of the row
                // count.
                if (!keys.Contains(key)) {
                    tbl.ImportRow(row);
                    keys.Add(key);
                }
            }

            ShowTableInGrid(name, tbl);
        }

        /// <summary>
        /// 売上データを取得して表示する
        /// </summary>
        /// <param name="name"></param>
        /// <param name="value1"></param>
        /// <param name="value2"></param>
        private void loadSalesTable(string name, string value1, string value2) {
            DataTable tbl = new DataTable();
            string sql = (string)global::g.kk.ypv() + global::w.ac.TBL_SALES;
            // Null values become empty strings, and single quotes are doubled before the values
            // are placed inside the statement text.
            sql = sql + (string)global::g.kk.aepf() + (value1 ?? "").Replace("'", "''") + (string)global::g.kk.aepg() + (value2 ?? "").Replace("'", "''") + (string)global::g.kk.yoz();
            sql = sql + (string)global::g.kk.zhx();
            sql = sql + (string)global::g.kk.aegg();

            // The adapter is given a connection string, so it makes its own connection. Fill opens
            // that connection if needed and closes it afterwards.
            using (SqlDataAdapter adapter = new SqlDataAdapter(sql, global::w.ac.ConnectionString1)) {
                adapter.Fill(tbl);
            }

            ShowTableInGrid(name, tbl);
        }
    }
}
