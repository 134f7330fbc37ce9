/*
 * Colours, merges and steps through the rows of a C1FlexGrid sheet whose data rows come in pairs.
 * It also holds a few button and text-box helpers for the same form. SetRowsNum bands the rows two
 * at a time, fills and merges header row 1, merges the same columns on odd rows, and highlights
 * rows 2 and 3 with currentPairColor. flex1_AfterEdit moves that highlight to the pair holding the
 * newly selected row and restores the old pair's band colour. flex1_KeyDown makes the arrow keys
 * step one pair at a time. The fields currentPairColor, focusedButton, frm_calendar and
 * textBeforeEdit carry state between the handlers.
 */
using C1.Win.C1FlexGrid;
using Microsoft.VisualBasic;
using System;
using System.Drawing;
using System.Windows.Forms;
using static g.CommonData;
using ColorSettings = global::w.ac;
using GradButton = global::w.EtcFunction;

namespace EvviZo
{
    public partial class FormSpreadsheet : Form
    {
        /// <summary>
        /// Read-only view of PageMax, returned unchanged.
        /// </summary>
        public int DispDataCountByDay
        {
            get { return PageMax; }
        }

        /// <summary>
        /// Draws the home image on the sender button in a rectangle at offset (7, 8), scaled by
        /// MDIParentStart.APPSIZE; for example, a 20×20 image with APPSIZE 1.5 gets a 30×30
        /// rectangle. The sender must be a Button or the cast throws InvalidCastException.
        /// </summary>
        private void buttonEffect(object sender, EventArgs e)
        {
            Bitmap homeImage = EvviZo.My.Resources.Resources.home;
            var imgRect = new RectangleF(new PointF(7, 8), new SizeF(homeImage.Width * MDIParentStart.APPSIZE, homeImage.Height * MDIParentStart.APPSIZE));
            GradButton.DrawImgGradBtn((Button)sender, homeImage, imgRect, ColorSettings.colorsHomeBtnNormal, ColorSettings.colorsHomeBtnOnMouse);
        }
        /// <summary>
        /// Same drawing as buttonEffect, with a MouseEventArgs signature so it can serve mouse
        /// events; any change to the rectangle or colours has to be made in both.
        /// </summary>
        private void fixHomeImgSize(object sender, MouseEventArgs e)
        {
            Bitmap homeImage = EvviZo.My.Resources.Resources.home;
            var imgRect = new RectangleF(new Point(7, 8), new SizeF(homeImage.Width * MDIParentStart.APPSIZE, homeImage.Height * MDIParentStart.APPSIZE));
            GradButton.DrawImgGradBtn((Button)sender, homeImage, imgRect, ColorSettings.colorsHomeBtnNormal, ColorSettings.colorsHomeBtnOnMouse);
        }

        /// <summary>
        /// Makes the sender the one highlighted button: shared colours are reset, the previous
        /// button gets its visual-style background back, and only the new one is tinted.
        /// </summary>
        private void setFocusedbtn(object sender, EventArgs e)
        {
            GradButton.btnResetColor();
            if (focusedButton != null)
            {
                focusedButton.UseVisualStyleBackColor = true;
            }
            focusedButton = (Button)sender;
            // Alpha 110 gives a semi-transparent red over the button's normal look.
            focusedButton.BackColor = Color.FromArgb(110, 255, 0, 0);
        }


        /// <summary>
        /// Must run before the highlight handlers, because they restore colours using the same
        /// four-row rule this loop applies.
        /// </summary>
        private void SetRowsNum(C1FlexGrid _flex)
        {
            int i;
            for (i = _flex.Rows.Fixed; i <= _flex.Rows.Count - 1; i++)
            {
                // 2行おきに背景色を変更する（2行で1ペア）
                var argspread = _flex;
                // Rows with i % 4 equal to 0 or 1 take the alternate colour and rows with 2 or 3
                // take the normal one, so pairs start on even rows: rows 4 and 5 are alternate,
                // rows 6 and 7 normal.
                if (i % 4 == 0 | i % 4 == 1)
                {
                    argspread.Rows[i].StyleNew.BackColor = argspread.Styles.Alternate.BackColor;
                }
                else
                {
                    argspread.Rows[i].StyleNew.BackColor = argspread.Styles.Normal.BackColor;
                }
            }
            // The highlight is applied after the banding loop so it overrides the band colour on
            // rows 2 and 3; any exception here is only shown in a message box, and the header and
            // merge steps below still run.
            try
            {
                // Rows 2 and 3 must exist before they can be selected and coloured.
                if (_flex.Rows.Count >= 4)
                {
                    // Puts the cursor on row 3, the second row of the first highlighted pair.
                    _flex.Row = 3;
                    _flex.Rows[2].Style.BackColor = currentPairColor;
                    _flex.Rows[3].Style.BackColor = currentPairColor;
                }
            }
            catch (Exception ex)
            {
                MessageBox.Show(ex.Message);
            }

            //トップの見出し行および入力行のマージ等
            var argspread1 = _flex;
            // With Custom merging, only the ranges added to MergedRanges are merged; other cells
            // stay separate.
            argspread1.AllowMerging = AllowMergingEnum.Custom;
            // Header row 1 keeps columns 1, 2, 7, 10, 11 and 12 as single cells and merges 3–4,
            // 5–6 and 8–9. Column 7 gets an empty caption.
            CellRange range1 = argspread1.GetCellRange(1, 1, 1, 1);
            range1.Data = KeikaHeaderCol1();
            range1 = _flex.GetCellRange(1, 2, 1, 2);
            range1.Data = KeikaHeaderCol2();
            range1 = _flex.GetCellRange(1, 3, 1, 4);
            _flex.MergedRanges.Add(range1);
            range1.Data = KeikaHeaderCol3_4();
            range1 = _flex.GetCellRange(1, 5, 1, 6);
            _flex.MergedRanges.Add(range1);
            range1.Data = KeikaHeaderCol5_6();
            range1 = _flex.GetCellRange(1, 7, 1, 7);
            range1.Data = "";
            range1 = _flex.GetCellRange(1, 8, 1, 9);
            _flex.MergedRanges.Add(range1);
            range1.Data = KeikaHeaderCol8_9();
            range1 = _flex.GetCellRange(1, 10, 1, 10);
            range1.Data = KeikaHeaderCol10();
            range1 = _flex.GetCellRange(1, 11, 1, 11);
            range1.Data = KeikaHeaderCol11();
            range1 = _flex.GetCellRange(1, 12, 1, 12);
            range1.Data = KeikaHeaderCol12();
            // Each odd row gets the same three column merges as the header, so odd rows show one
            // cell per pair of columns while even rows keep them apart.
            for (i = _flex.Rows.Fixed; i <= _flex.Rows.Count - 1; i++)
            {
                if (i % 2 == 1)
                {
                    range1 = _flex.GetCellRange(i, 3, i, 4);
                    _flex.MergedRanges.Add(range1);
                }
            }
            for (i = _flex.Rows.Fixed; i <= _flex.Rows.Count - 1; i++)
            {
                if (i % 2 == 1)
                {
                    range1 = _flex.GetCellRange(i, 5, i, 6);
                    _flex.MergedRanges.Add(range1);
                }
            }
            for (i = _flex.Rows.Fixed; i <= _flex.Rows.Count - 1; i++)
            {
                if (i % 2 == 1)
                {
                    range1 = _flex.GetCellRange(i, 8, i, 9);
                    _flex.MergedRanges.Add(range1);
                }
            }
        }
        /// <summary>
        /// C1FlexGridコントロールにおいて、対象となるセルが変更された時のイベントです。
        /// 経過シートの　２行　色替え
        /// </summary>
        /// <param name="sender">イベントを発生させたオブジェクト</param>
        /// <param name="e">イベントの詳細を格納したーオブジェクト</param>
        private void flex1_AfterEdit(object sender, RangeEventArgs e)
        {
            // Compares the top rows of OldRange and NewRange and recolours whole pairs. Nothing
            // changes when both are the same row (a column-only move), because every branch needs
            // a strict < or >.
            var argspread = (C1FlexGrid)sender;
            // Moves that start or end in a fixed row are ignored.
            if (e.OldRange.r1 >= argspread.Rows.Fixed && e.NewRange.r1 >= argspread.Rows.Fixed)
            {
                // 前行にいるとき
                if (e.OldRange.r1 % 2 == 1 & e.OldRange.r1 < e.NewRange.r1)
                {
                    // 次の行に移動した時、色が2行おきになるように変更する
                    if (e.NewRange.r1 % 2 == 1)
                    {
                        if ((e.OldRange.r1 - 1) % 4 == 0)
                        {
                            // 現在位置の編集前日付部分、編集後日付部分
                            argspread.Rows[e.OldRange.r1].Style.BackColor = argspread.Styles.Alternate.BackColor;
                            argspread.Rows[e.OldRange.r1 - 1].Style.BackColor = argspread.Styles.Alternate.BackColor;
                        }
                        else
                        {
                            argspread.Rows[e.OldRange.r1].Style.BackColor = argspread.Styles.Normal.BackColor;
                            argspread.Rows[e.OldRange.r1 - 1].Style.BackColor = argspread.Styles.Normal.BackColor;
                        }

                        // An odd new row is the second of its pair, so it and the row above are
                        // highlighted.
                        argspread.Rows[e.NewRange.r1].Style.BackColor = currentPairColor;
                        argspread.Rows[e.NewRange.r1 - 1].Style.BackColor = currentPairColor;
                    }
                    // 時刻部分に移動した時、背景色を元に戻す
                    if (e.NewRange.r1 % 2 == 0)
                    {
                        if ((e.OldRange.r1 - 1) % 4 == 0)
                        {
                            // 現在位置の編集前日付部分、編集後日付部分
                            argspread.Rows[e.OldRange.r1].Style.BackColor = argspread.Styles.Alternate.BackColor;
                            argspread.Rows[e.OldRange.r1 - 1].Style.BackColor = argspread.Styles.Alternate.BackColor;
                        }
                        else
                        {
                            argspread.Rows[e.OldRange.r1].Style.BackColor = argspread.Styles.Normal.BackColor;
                            argspread.Rows[e.OldRange.r1 - 1].Style.BackColor = argspread.Styles.Normal.BackColor;
                        }
                        // 編集後の位置
                        argspread.Rows[e.NewRange.r1].Style.BackColor = currentPairColor;
                        // An even new row is the first of its pair, so it and the row below are
                        // highlighted. For example, moving from 3 to 4 restores rows 2–3 to normal
                        // and highlights rows 4–5.
                        argspread.Rows[e.NewRange.r1 + 1].Style.BackColor = currentPairColor;
                    }
                }

                //前行にいるとき(上下移動)
                if (e.OldRange.r1 % 2 == 1 && e.OldRange.r1 > e.NewRange.r1)
                {
                    // Upward moves use exactly the same colouring as downward ones; the direction
                    // does not change which rows are painted.
                    if (e.NewRange.r1 % 2 == 1)
                    {
                        if ((e.OldRange.r1 - 1) % 4 == 0)
                        {
                            // 現在位置の編集前日付部分、編集後日付部分
                            argspread.Rows[e.OldRange.r1].Style.BackColor = argspread.Styles.Alternate.BackColor;
                            argspread.Rows[e.OldRange.r1 - 1].Style.BackColor = argspread.Styles.Alternate.BackColor;
                        }
                        else
                        {
                            argspread.Rows[e.OldRange.r1].Style.BackColor = argspread.Styles.Normal.BackColor;
                            argspread.Rows[e.OldRange.r1 - 1].Style.BackColor = argspread.Styles.Normal.BackColor;
                        }
                        argspread.Rows[e.NewRange.r1].Style.BackColor = currentPairColor;
                        argspread.Rows[e.NewRange.r1 - 1].Style.BackColor = currentPairColor;
                    }
                    // 時刻部分に移動した時、背景色を元に戻す
                    if (e.NewRange.r1 % 2 == 0)
                    {
                        if ((e.OldRange.r1 - 1) % 4 == 0)
                        {
                            // 現在位置の編集前日付部分、編集後日付部分
                            argspread.Rows[e.OldRange.r1].Style.BackColor = argspread.Styles.Alternate.BackColor;
                            argspread.Rows[e.OldRange.r1 - 1].Style.BackColor = argspread.Styles.Alternate.BackColor;
                        }
                        else
                        {
                            argspread.Rows[e.OldRange.r1].Style.BackColor = argspread.Styles.Normal.BackColor;
                            argspread.Rows[e.OldRange.r1 - 1].Style.BackColor = argspread.Styles.Normal.BackColor;
                        }
                        // 編集後の位置
                        argspread.Rows[e.NewRange.r1].Style.BackColor = currentPairColor;
                        argspread.Rows[e.NewRange.r1 + 1].Style.BackColor = currentPairColor;
                    }
                }
                // 時刻行にいるとき
                if (e.OldRange.r1 % 2 == 0 & e.OldRange.r1 < e.NewRange.r1)
                {
                    // 日付部分に移動した時（2行下に移動）、色が2行おきになるように変更する
                    if (e.NewRange.r1 % 2 == 1)
                    {
                        // An even old row pairs with the row below it. old % 4 == 0 picks the
                        // alternate colour: 4 gives alternate, 6 gives normal, as in SetRowsNum.
                        if (e.OldRange.r1 % 4 == 0)
                        {
                            argspread.Rows[e.OldRange.r1].Style.BackColor = argspread.Styles.Alternate.BackColor;
                            argspread.Rows[e.OldRange.r1 + 1].Style.BackColor = argspread.Styles.Alternate.BackColor;
                        }
                        else
                        {
                            argspread.Rows[e.OldRange.r1].Style.BackColor = argspread.Styles.Normal.BackColor;
                            argspread.Rows[e.OldRange.r1 + 1].Style.BackColor = argspread.Styles.Normal.BackColor;
                        }

                        // Moving to an odd row highlights it together with the even row above it.
                        argspread.Rows[e.NewRange.r1].Style.BackColor = currentPairColor;
                        argspread.Rows[e.NewRange.r1 - 1].Style.BackColor = currentPairColor;
                    }
                    // 時刻行に移動した時、背景色を元に戻す（1行下に移動）
                    if (e.NewRange.r1 % 2 == 0)
                    {
                        if (e.OldRange.r1 % 4 == 0)
                        {
                            argspread.Rows[e.OldRange.r1].Style.BackColor = argspread.Styles.Alternate.BackColor;
                            argspread.Rows[e.OldRange.r1 + 1].Style.BackColor = argspread.Styles.Alternate.BackColor;
                        }
                        else
                        {
                            argspread.Rows[e.OldRange.r1].Style.BackColor = argspread.Styles.Normal.BackColor;
                            argspread.Rows[e.OldRange.r1 + 1].Style.BackColor = argspread.Styles.Normal.BackColor;
                        }
                        // Moving to an even row highlights it together with the odd row below it.
                        argspread.Rows[e.NewRange.r1].Style.BackColor = currentPairColor;
                        argspread.Rows[e.NewRange.r1 + 1].Style.BackColor = currentPairColor;
                    }
                }
                // 時刻行にいるとき(上下移動）
                if (e.OldRange.r1 % 2 == 0 && e.OldRange.r1 > e.NewRange.r1)
                {
                    // 日付部分に移動した時、色が2行おきになるように変更する
                    if (e.NewRange.r1 % 2 == 1)
                    {
                        // Same colouring as the downward case for an even old row.
                        if (e.OldRange.r1 % 4 == 0)
                        {
                            argspread.Rows[e.OldRange.r1].Style.BackColor = argspread.Styles.Alternate.BackColor;
                            argspread.Rows[e.OldRange.r1 + 1].Style.BackColor = argspread.Styles.Alternate.BackColor;
                        }
                        else
                        {
                            argspread.Rows[e.OldRange.r1].Style.BackColor = argspread.Styles.Normal.BackColor;
                            argspread.Rows[e.OldRange.r1 + 1].Style.BackColor = argspread.Styles.Normal.BackColor;
                        }

                        argspread.Rows[e.NewRange.r1].Style.BackColor = currentPairColor;
                        argspread.Rows[e.NewRange.r1 - 1].Style.BackColor = currentPairColor;
                    }
                    // 時刻行に移動した時、背景色を元に戻す
                    if (e.NewRange.r1 % 2 == 0)
                    {
                        if (e.OldRange.r1 % 4 == 0)
                        {
                            argspread.Rows[e.OldRange.r1].Style.BackColor = argspread.Styles.Alternate.BackColor;
                            argspread.Rows[e.OldRange.r1 + 1].Style.BackColor = argspread.Styles.Alternate.BackColor;
                        }
                        else
                        {
                            argspread.Rows[e.OldRange.r1].Style.BackColor = argspread.Styles.Normal.BackColor;
                            argspread.Rows[e.OldRange.r1 + 1].Style.BackColor = argspread.Styles.Normal.BackColor;
                        }
                        argspread.Rows[e.NewRange.r1].Style.BackColor = currentPairColor;
                        argspread.Rows[e.NewRange.r1 + 1].Style.BackColor = currentPairColor;
                    }
                }

            }

        }
        /// <summary>
        /// C1FlexGridコントロールで上下の矢印キーを押した時のイベントです。
        /// ・経過シートの　２行移動
        /// </summary>
        /// <param name="sender">イベントを発生させたオブジェクト</param>
        /// <param name="e">イベントの詳細を格納したーオブジェクト</param>
        private void flex1_KeyDown(object sender, KeyEventArgs e)
        {
            // Replaces single-row arrow movement so the cursor always lands on the even first row
            // of a pair.
            var argspread = (C1FlexGrid)sender;

            //下キーの場合、2行ずらして現在の行を移動する
            if (e.KeyCode == Keys.Down & checked(argspread.Row + 2) < argspread.Rows.Count)
            {
                // Handled stops the grid's own one-row move. When Row + 2 reaches Rows.Count,
                // Handled stays false and the grid does its default move instead.
                e.Handled = true;
                // Even rows go down 2 to the next even row, and odd rows go down 1; row 3 goes to
                // 4, and row 4 goes to 6.
                if (argspread.Row % 2 == 0)
                {
                    // Scrolls by two rows when the target reaches BottomRow, so the view stays
                    // aligned with pairs.
                    if (checked(argspread.Row + 2) >= argspread.BottomRow)
                    {
                        var argspread1 = argspread;
                        argspread1.TopRow = checked(argspread1.TopRow + 2);
                    }
                    var argspread2 = argspread;
                    argspread2.Row = checked(argspread2.Row + 2);
                }
                else
                {
                    // From an odd row the target is Row + 1, so that row is compared with
                    // BottomRow.
                    if (checked(argspread.Row + 1) >= argspread.BottomRow)
                    {
                        var argspread1 = argspread;
                        argspread1.TopRow = checked(argspread1.TopRow + 2);
                    }
                    var argspread2 = argspread;
                    argspread2.Row = checked(argspread2.Row + 1);
                }
            }

            //上キーの場合、2行ずらして現在の行を移動する
            if (e.KeyCode == Keys.Up & checked(argspread.Row - 2) >= argspread.Rows.Fixed)
            {
                // Both cases land on the even row that starts the previous pair: row 6 goes to 4
                // and row 7 also goes to 4. The guard is only Row − 2 >= Rows.Fixed.
                e.Handled = true;
                if (argspread.Row % 2 == 0)
                {
                    // Scrolls up by two rows when the target would be above TopRow.
                    if (checked(argspread.Row - 2) < argspread.TopRow)
                    {
                        var argspread1 = argspread;
                        argspread1.TopRow = checked(argspread1.TopRow - 2);
                    }
                    var argspread2 = argspread;
                    argspread2.Row = checked(argspread2.Row - 2);
                }
                else
                {
                    // From an odd row the target is Row − 3, so that row is compared with TopRow.
                    if (checked(argspread.Row - 3) < argspread.TopRow)
                    {
                        var argspread1 = argspread;
                        argspread1.TopRow = checked(argspread1.TopRow - 2);
                    }
                    var argspread2 = argspread;
                    argspread2.Row = checked(argspread2.Row - 3);
                }
            }
        }


        //スプレッド（経過用等）の日付セルをクリックした時に呼ばれる
        private void flex1_ClickedGYOJI_SpreadDate(object sender, RangeEventArgs e)
        {
            
        }

        //スプレッド（経過用等）の時刻セルをクリックした時に呼ばれる
        private void flex1_ClickedGYOJI_SpreadTime(object sender, RangeEventArgs e)
        {
            
        }
        //日付フィールドなどにフォーカスが当たった時に　カレンダーを出現させるためのイベント
        private void displayDateButton(TextBox sender)
        {
            // Opens a calendar form just under the text box, starting from the box's date.
            TextBox box = sender;
            // The point (−1, Height − 2) in the box's client coordinates, turned into screen
            // coordinates, puts the calendar at the box's bottom-left edge.
            Point p = new Point(-1, sender.Height - 2);
            var pos = box.PointToScreen(p);
            DateTime result = default;
            // TryParse uses the current culture; empty or unparseable text falls back to today's
            // date.
            if (!DateTime.TryParse(sender.Text, out result)) 
                result = DateTime.Today;
            
            // The new calendar replaces whatever frm_calendar referred to. The box is passed by
            // ref, and Show(this) opens the calendar modeless, owned by this form.
            frm_calendar = new FormCalendar(pos, ref sender, result);
            frm_calendar.Show(this);
            Cursor = Cursors.Default;

        }

        private void closeDateButton(object sender, FormClosedEventArgs e)
        {
            // Disposes whichever calendar frm_calendar refers to at the time the close event
            // arrives.
            frm_calendar.Dispose();
        }

        private void preText_Enter(object sender, EventArgs e)
        {
            TextBox tbox = (TextBox)sender;
            // Overwritten on every Enter, so textBeforeEdit always holds the text the most
            // recently entered box had when focus arrived.
            textBeforeEdit = tbox.Text;
        }

        private void non_flexGrid_MouseDown(object sender, MouseEventArgs e)
        {
        }
    }
}
