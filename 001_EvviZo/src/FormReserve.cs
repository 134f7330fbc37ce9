using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using C1.Win.C1FlexGrid;
using C1.Win.C1SuperTooltip;
using System;
using System.Collections;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Drawing;
using System.IO;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace EvviZo
{
    public partial class FormReserve
    {
        /// <summary>
        /// Indexes of the three pages of C1DockingTab1, in the order the designer adds them: the
        /// PETCONE page, the calendar page and the reservation list page.
        /// </summary>
        internal enum TABIDX : int
        {
            IDX_0_PETCONE = 0,
            IDX_1_CAL = 1,
            IDX_2_RESERVE = 2,
        }

        /// <summary>
        /// Styles looked up by OwnerDrawCell for treatment-type cells. The first style whose Name
        /// equals the row's reservation mode text is applied. The constructor creates the list
        /// empty, and while it stays empty those cells keep their default style.
        /// </summary>
        private List<CellStyle> cT6YH_01_treatmentstatusdata;
        private DataTable dt_reserve;
        private List<string> list_reserve;
        internal bool flg_reserve;
        /// <summary>
        /// Holds HostedButtonControl entries. The Paint handler calls ReDraw on each entry and
        /// RemoveHostedButtons calls Remove on each. Because this is an untyped ArrayList, each
        /// foreach casts every item to HostedButtonControl, so an item of any other type throws
        /// InvalidCastException.
        /// </summary>
        private ArrayList ListHostedButtonControls;

        /// <summary>
        /// The collections are created before InitializeComponent. The Paint and OwnerDrawCell
        /// handlers that InitializeComponent attaches therefore never see null lists.
        /// </summary>
        public FormReserve()
        {
            Activated += new EventHandler(FormReserve_Activated);
            Load += new EventHandler(FormReserve_Load);
            Shown += new EventHandler(FormReserve_Shown);
            cT6YH_01_treatmentstatusdata = new List<CellStyle>();
            dt_reserve = new DataTable();
            list_reserve = new List<string>();
            flg_reserve = false;
            ListHostedButtonControls = new ArrayList();
            InitializeComponent();
        }

        public event FormHidingEventHandler FormHiding;
        public delegate void FormHidingEventHandler(object sender, EventArgs e);
        /// <summary>
        /// Hides the back button, then raises FormHiding with the caller's sender and arguments.
        /// Copying the delegate into a local first means an unsubscribe between the null check and
        /// the call cannot cause a NullReferenceException.
        /// </summary>
        private void zR(object SenderObject, EventArgs EventArgsValue)
        {
            // 戻るボタンを消す
            btn_back.Visible = false;
            var s = FormHiding;

            if (s != null)
                s.Invoke(SenderObject, EventArgsValue);
            // 子画面を消したことをマスターに伝える
        }

        /// <summary>
        /// Homeボタンクリック処理
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void btn_home_Click(object sender, EventArgs e)
        {
            // The parent's mode is set before zR raises FormHiding, so handlers of that event
            // already see the Home mode.
            global::w.EtcFunction.BeforeModeChange();
            global::w.EtcFunction.EraseNotice();
            My.MyProject.Forms.MDIParentStart.mode = MDIParentStart.MODE_HOME;
            zR(sender, e);
        }

        /// <summary>
        /// 戻るボタンクリック処理
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void btn_back_Click(object sender, EventArgs e)
        {
            global::w.EtcFunction.BeforeModeChange();
            // The back button's Tag holds the mode number to return to. Conversions.ToInteger
            // accepts a numeric value or a numeric string; a null Tag gives 0, and non-numeric
            // text throws InvalidCastException.
            int fromPage = Conversions.ToInteger(btn_back.Tag);
            My.MyProject.Forms.MDIParentStart.mode = fromPage;
            zR(sender, e);
        }

        /// <summary>
        /// c1fg_reserveからのDelete処理
        /// </summary>
        /// <param name="pReserveID"></param>
        /// <param name="cmd_ptname"></param>
        /// <returns></returns>
        private bool pP3R_DeleteReservedata(int pReserveID, string cmd_ptname)
        {
            bool Result = false;

            // 誰が登録した予約かを調べる
            pP3R_DeleteTODO_WhoWhat(pReserveID.ToString());
            // The whole cmd_ptname string is passed on. Only its part before the first hyphen is
            // used, as the reservation ID in a lookup and as the customer ID in an update.
            pP3R_DeleteTODO_BetweenDate(cmd_ptname);

            SqlConnection Con = new SqlConnection(global::w.ac.ConnectionString1);
            string sqlStr;
            SqlCommand Command;
            try
            {
                sqlStr = "DELETE FROM " + global::w.ac.TBL_RESERVE + " WHERE RESERVE_ID = @RESERVE_ID";
                Command = Con.CreateCommand();
                Command.CommandText = sqlStr;
                Command.Parameters.AddWithValue("@RESERVE_ID", pReserveID);
                Con.Open();
               
                try
                {
                    Command.ExecuteNonQuery();
                    Result = true;
                }

                catch (Exception ex)
                {
                    // A failed DELETE is reported only through the false return value; no message
                    // is shown here.
                    Result = false;
                }
                Con.Close();
            }
            finally
            {
                if (Con != null) Con.Dispose();
            }

            // The reload runs after the connection is disposed, so the list is rebuilt from the
            // state the database holds after the delete attempt.
            CT4IC_ReserveListReload();

            return Result;
        }

        // 誰が登録した予約かを調べる
        private void pP3R_DeleteTODO_WhoWhat(string pReserveID)
        {
            // Finds the PET_ID stored on the reservation row or rows, then blanks PET_TODOHISTORY
            // in the pet table where both PET_ID and RESERVE_ID match. An empty ID returns before
            // any database access.
            if (string.IsNullOrEmpty(pReserveID)) return;
            string rsv_ptid = "";
            // 予約レコードを検索するSQL文
            DataTable OraDyna_reserve = new DataTable();
            SqlDataAdapter OraDA_reserve = new SqlDataAdapter(global::w.ac.szCommon4SQLAdapter_s + global::w.ac.TBL_RESERVE + " WHERE " + "RESERVE_ID = @RESERVE_ID" + global::w.ac.szOrder4SQLAdapter_ID, global::w.ac.ConnectionString1);
            OraDA_reserve.SelectCommand.Parameters.AddWithValue("@RESERVE_ID", pReserveID);

            try
            {
                OraDA_reserve.Fill(OraDyna_reserve);
            }
            finally
            {
                if (OraDA_reserve != null) OraDA_reserve.Dispose();
            }

            // DataAdapterを破棄、この後は使用しない

            if (OraDyna_reserve.Rows.Count == 1)
            {
                rsv_ptid = Conversions.ToString(OraDyna_reserve.Rows[0]["PET_ID"]);
            }
            else if (OraDyna_reserve.Rows.Count >= 2)
            {
                // When several rows share the ID, the view sorts PET_ID in descending order and
                // takes the first row, which is the largest PET_ID by the column's own ordering.
                // For example, rows with 3 and 7 give 7. The ID is concatenated into RowFilter
                // unquoted, so it is compared as an expression value.
                var dataView = new DataView(OraDyna_reserve);
                dataView.RowFilter = "RESERVE_ID=" + pReserveID;
                dataView.Sort = "PET_ID DESC";
                rsv_ptid = Conversions.ToString(dataView[0]["PET_ID"]);
            }
            else
            {
                // With no matching reservation, the UPDATE below still runs, with an empty PET_ID
                // parameter.
                rsv_ptid = "";
            }

            // TODOを更新
            SqlConnection Con = new SqlConnection(global::w.ac.ConnectionString1);
            try
            {
                SqlCommand Command = Con.CreateCommand();
                Con.Open();
                try
                {
                    Command.CommandText = "Update " + global::w.ac.TBL_PETDATA + " set PET_TODOHISTORY = '' WHERE PET_ID = @PET_ID AND RESERVE_ID = @RESERVE_ID";
                    Command.Parameters.AddWithValue("@PET_ID", rsv_ptid);
                    Command.Parameters.AddWithValue("@RESERVE_ID", pReserveID);
                    Command.ExecuteNonQuery();
                }

                catch (Exception ex)
                {
                    // Update errors are shown in a message box and not rethrown, so
                    // DeleteReservedata goes on to the next step.
                    MessageBox.Show(ex.Message);
                }

                Con.Close();
            }
            finally
            {
                if (Con != null) Con.Dispose();
            }
        }

        private void pP3R_DeleteTODO_BetweenDate(string pReserveID)
        {
            // The input is split on '-' and only the first part is used. For example, "123-45"
            // gives "123", "123" gives "123", and "-45" gives "" and returns. A null argument
            // passes the == "" test and then throws NullReferenceException at Split.
            if (pReserveID == "") return;
            string rsv_ptid = "";
            // 予約UPの場合の準備としてとりあえずXXXX-XXXXのフォーマットから肩名を取り出す
            string[] SplitData = pReserveID.Split('-');
            string CustID = SplitData[0];
            if (CustID == "") return;
            // 予約レコードを検索するSQL文
            DataTable OraDyna_reserve = new DataTable();
            SqlDataAdapter OraDA_reserve = new SqlDataAdapter(global::w.ac.szCommon4SQLAdapter_s + global::w.ac.TBL_RESERVE + " WHERE " + "RESERVE_ID = @RESERVE_ID" + global::w.ac.szOrder4SQLAdapter_ID, global::w.ac.ConnectionString1);
            // The same prefix serves as RESERVE_ID for this lookup and as CUST_ID in the
            // customer-table update below.
            OraDA_reserve.SelectCommand.Parameters.AddWithValue("@RESERVE_ID", CustID);

            try
            {
                OraDA_reserve.Fill(OraDyna_reserve);
            }
            finally
            {
                if (OraDA_reserve != null) OraDA_reserve.Dispose();
            }

            // DataAdapterを破棄、この後は使用しない
            if (OraDyna_reserve.Rows.Count == 1)
            {
                rsv_ptid = Conversions.ToString(OraDyna_reserve.Rows[0]["PET_ID"]);
            }
            else if (OraDyna_reserve.Rows.Count >= 2)
            {
                var dataView = new DataView(OraDyna_reserve);
                dataView.RowFilter = "RESERVE_ID=" + CustID;
                dataView.Sort = "PET_ID DESC";
                rsv_ptid = Conversions.ToString(dataView[0]["PET_ID"]);
            }
            else
            {
                rsv_ptid = "";
            }

            // 飼い主データを更新
            SqlConnection Con = new SqlConnection(global::w.ac.ConnectionString1);
            try
            {
                SqlCommand Command = Con.CreateCommand();
                Con.Open();
                try
                {
                    // Blanks PET_TODOHISTORY in the customer table for the row matching both the
                    // PET_ID found above and the prefix. Errors are shown in a message box, not
                    // rethrown.
                    Command.CommandText = "Update " + global::w.ac.TBL_CUSTDATA + " set PET_TODOHISTORY = '' WHERE PET_ID = @PET_ID AND CUST_ID = @CUST_ID";
                    Command.Parameters.AddWithValue("@PET_ID", rsv_ptid);
                    Command.Parameters.AddWithValue("@CUST_ID", CustID);
                    Command.ExecuteNonQuery();
                }

                catch (Exception ex)
                {
                    MessageBox.Show(ex.Message);
                }

                Con.Close();
            }
            finally
            {
                if (Con != null) Con.Dispose();
            }
        }

        /// <summary>
        /// Passes straight through to RefreshData.
        /// </summary>
        private void CallRefresh()
        {
            RefreshData();
        }

        private void NoOperation()
        {
        }

        // c1fg_reserve描画色処理
        private void CT4GF_Reserve_OwnerDrawCell(object sender, OwnerDrawCellEventArgs e)
        {
            var g = (C1FlexGrid)sender;
            // Fixed header rows and columns are skipped, so e.Row is never below the first data
            // row in the branches below.
            if (e.Row < g.Rows.Fixed | e.Col < g.Cols.Fixed)
                return;
            string fieldName = g.Cols[e.Col].Name;
            // Reservation-mode column: the cell text is compared exactly and case-sensitively
            // against five mode labels, and each label selects a named grid style. Any other text
            // keeps the grid's default style.
            if (Operators.CompareString(fieldName, global::w.ac.TBL_RESERVE_RESERVEMODE, false) == 0)
            {
                string rsvmode = e.Text;
                if (Operators.CompareString(rsvmode, "予約", false) == 0)
                {
                    e.Style = g.Styles["STYLE_RESERVE_COLOR_A_RESERVE_RESERVE"];
                }
                else if (Operators.CompareString(rsvmode, "飼い主", false) == 0)
                {
                    e.Style = g.Styles["STYLE_RESERVE_COLOR_B_CUSTOMER_INPUT"];
                }
                else if (Operators.CompareString(rsvmode, "直接予約", false) == 0)
                {
                    e.Style = g.Styles["STYLE_RESERVE_COLOR_C_DIRECT_RESERVE"];
                }
                else if (Operators.CompareString(rsvmode, "WEB予約", false) == 0)
                {
                    e.Style = g.Styles["STYLE_RESERVE_COLOR_D_WEB_RESERVE"];
                }
                else if (Operators.CompareString(rsvmode, "終了", false) == 0)
                {
                    e.Style = g.Styles["STYLE_RESERVE_COLOR_E_RESERVE_FINISH"];
                }
            }
            else if (Operators.CompareString(fieldName, global::w.ac.TBL_PETDATA_PET_TREATMENTTYPE, false) == 0)
            {
                // Treatment-type column: its colour comes from the same row's reservation-mode
                // text, not from its own text. Rows whose mode is 終了 are never recoloured here.
                string str_treatmentstatus = Conversions.ToString(g[e.Row, global::w.ac.TBL_RESERVE_RESERVEMODE]);
                if (Operators.CompareString(str_treatmentstatus, "終了", false) != 0)
                {
                    var loopTo = cT6YH_01_treatmentstatusdata.Count - 1;
                    for (int i = 0; i <= loopTo; i++)
                    {
                        CellStyle s = cT6YH_01_treatmentstatusdata[i];
                        if (Operators.CompareString(s.Name, str_treatmentstatus, false) == 0)
                        {
                            e.Style = s;
                            break;
                        }
                    }
                }
            }
            else if (Operators.CompareString(fieldName, global::w.ac.SCP_COLUMN_NAME_110_ROW_101_01, false) == 0)
            {
                // 選択行の色を変えたいので必ず背景色を指定する
                if (e.Row == g.Row)
                {
                    e.Style = g.Styles[global::w.ac.SCP_COLUMN_NAME_110_ROW_101_05];
                }
                else if (e.Row % 2 == 0)
                {
                    e.Style = g.Styles[global::w.ac.SCP_COLUMN_NAME_110_ROW_101_03];
                }
                else if (e.Row % 2 == 1)
                {
                    e.Style = g.Styles[global::w.ac.SCP_COLUMN_NAME_110_ROW_101_04];
                }
            }
        }

        /// <summary>
        /// C1FlexGrid1描画処理
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void c1fg_reserve_Paint(object sender, PaintEventArgs e)
        {
            // The designer attaches this handler to C1FlexGrid1's Paint event. Each repaint moves
            // every hosted control to its cell's current rectangle, so the controls follow
            // scrolling and resizing.
            foreach (HostedButtonControl hbc in ListHostedButtonControls)
                hbc.ReDraw();
        }

        private void TODOdispUpdate(object sender, EventArgs e)
        {
        }

        /// <summary>
        /// Detaches each hosted control from its grid and clears its reference; the list itself is
        /// not emptied.
        /// </summary>
        private void RemoveHostedButtons()
        {
            foreach (HostedButtonControl hbc in ListHostedButtonControls)
                hbc.Remove();
        }

        /// <summary>
        /// TODO削除ボタンクリック処理
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void CT4IC_08_btn_todo_del_Click(object sender, EventArgs e)
        {
            // CT4IC_08_TodoDelete runs only after Yes is chosen, because && short-circuits. The
            // second dialog appears only when that call returns false.
            if (MessageBox.Show("", "", MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk) == DialogResult.Yes && !CT4IC_08_TodoDelete())
            {
                MessageBox.Show("", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
            }
        }

        // Homeボタンの描画（マウスが離れた時）
        private void CT4IC_03_Right_btn_Selectable_MouseLeave(object sender, EventArgs e)
        {
            // The icon is scaled by MDIParentStart.APPSIZE and rounded: a 24-pixel-wide image at
            // 1.5 becomes 36 pixels. It is drawn at offset (7, 8). The leave and move handlers
            // pass identical arguments.
            Bitmap img = EvviZo.My.Resources.Resources.home;
            var size = new Size((int)Math.Round((double)(img.Width * MDIParentStart.APPSIZE)), (int)Math.Round((double)(img.Height * MDIParentStart.APPSIZE)));
            var rect = new RectangleF(new Point(7, 8), size);
            global::w.EtcFunction.DrawImgGradBtn((Button)sender, img, rect, global::w.ac.colorsHomeBtnNormal, global::w.ac.colorsHomeBtnOnMouse);
        }

        // Homeボタンの描画（マウスが乗った時）
        private void CT4IC_28_btn_home_MouseMove(object sender, MouseEventArgs e)
        {
            Bitmap img = EvviZo.My.Resources.Resources.home;
            var size = new Size((int)Math.Round((double)(img.Width * MDIParentStart.APPSIZE)), (int)Math.Round((double)(img.Height * MDIParentStart.APPSIZE)));
            var rect = new RectangleF(new Point(7, 8), size);
            global::w.EtcFunction.DrawImgGradBtn((Button)sender, img, rect, global::w.ac.colorsHomeBtnNormal, global::w.ac.colorsHomeBtnOnMouse);
        }

        // 戻るボタンの描画（マウスが離れた時）
        private void CT4IC_09_btn_back_MouseLeave(object sender, EventArgs e)
        {
            // Same drawing as the Home button, with the return icon and the Home colour sets.
            Bitmap img = EvviZo.My.Resources.Resources.icon_return;
            var size = new Size((int)Math.Round((double)(img.Width * MDIParentStart.APPSIZE)), (int)Math.Round((double)(img.Height * MDIParentStart.APPSIZE)));
            var rect = new RectangleF(new Point(7, 8), size);
            global::w.EtcFunction.DrawImgGradBtn((Button)sender, img, rect, global::w.ac.colorsHomeBtnNormal, global::w.ac.colorsHomeBtnOnMouse);
        }

        // 戻るボタンの描画（マウスが乗った時）
        private void CT4IC_09_btn_back_MouseMove(object sender, MouseEventArgs e)
        {
            Bitmap img = EvviZo.My.Resources.Resources.icon_return;
            var size = new Size((int)Math.Round((double)(img.Width * MDIParentStart.APPSIZE)), (int)Math.Round((double)(img.Height * MDIParentStart.APPSIZE)));
            var rect = new RectangleF(new Point(7, 8), size);
            global::w.EtcFunction.DrawImgGradBtn((Button)sender, img, rect, global::w.ac.colorsHomeBtnNormal, global::w.ac.colorsHomeBtnOnMouse);
        }

        // 左タブボタンの描画（マウスが離れた時）
        private void CT4IC_01_Left_btn_Selectable_MouseLeave(object sender, EventArgs e)
        {
            // The leave and move handlers of all four left tab buttons pass the same four colour
            // sets to DrawGradTabBtn.
            global::w.EtcFunction.DrawGradTabBtn((Button)sender, global::w.ac.colorsChgBtnNormal, global::w.ac.colorsChgBtnOnMouse, global::w.ac.colorsChgBtnNormalSelect, global::w.ac.colorsChgBtnOnMouseSelect);
        }

        // 左タブボタンの描画（マウスが乗った時）
        private void CT4IC_01_Left_btn_Selectable_MouseMove(object sender, MouseEventArgs e)
        {
            global::w.EtcFunction.DrawGradTabBtn((Button)sender, global::w.ac.colorsChgBtnNormal, global::w.ac.colorsChgBtnOnMouse, global::w.ac.colorsChgBtnNormalSelect, global::w.ac.colorsChgBtnOnMouseSelect);
        }

        /// <summary>
        /// リマインダーボタンクリック処理
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void CT4IC_137_btn_ptspost_Click(object sender, EventArgs e)
        {
            try
            {
                // When the file at rqi does not exist, a warning containing the path is shown and
                // the helper is not started. The finally block restores the default cursor on this
                // early return as well.
                if (!File.Exists(global::w.EtcFunction.rqi))
                {
                    string msg = "" + global::w.EtcFunction.rqi + "";
                    MessageBox.Show(msg, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                    return;
                }
                this.Cursor = Cursors.WaitCursor;
                global::w.EtcFunction.StartHelperApp();
            }
            catch (Exception ex)
            {
                string msg = "" + ex.Message;
                MessageBox.Show(msg, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
            }
            finally
            {
                this.Cursor = Cursors.Default;
            }
        }

        /// <summary>
        /// Binds a control to one grid cell. It stores the Row and Column objects rather than
        /// indexes, and ReDraw rereads their Index each time, so the control follows its cell when
        /// rows or columns move. Failures while adding the control to the grid are ignored.
        /// </summary>
        public class HostedButtonControl
        {
            internal HostedButtonControl(C1FlexGrid g, Control ctrl, int rowIndex, int colIndex)
            {
                _g = g;
                _ctrl = ctrl;
                _row = g.Rows[rowIndex];
                _col = g.Cols[colIndex];
                try
                {
                    _g.Controls.Add((Control)_ctrl);
                }

                catch (Exception ex)
                {
                }
            }

            internal C1FlexGrid _g;
            internal Control _ctrl;
            internal Row _row;
            internal Column _col;
            /// <summary>
            /// Detaches the control from the grid and clears the reference. A later ReDraw on this
            /// instance has no control to position.
            /// </summary>
            internal void Remove()
            {
                _g.Controls.Remove(_ctrl);
                _ctrl = null;
            }

            internal bool ReDraw()
            {
                int rowIndex = _row.Index;
                int colIndex = _col.Index;
                // An Index below zero means the row or column is no longer in the grid. ReDraw
                // then returns false without touching the control.
                if (rowIndex < 0 || colIndex < 0)
                    return false;
                Rectangle rect = _g.GetCellRect(rowIndex, colIndex, false);
                // The cell rectangle is moved 1 pixel left and made 1 pixel shorter. For example,
                // (100, 20, 80, 22) becomes (99, 20, 80, 21).
                rect = new Rectangle(rect.Left - 1, rect.Top, rect.Width, rect.Height - 1);
                // A hidden row or column gives a rectangle with no width or height, so the control
                // is hidden.
                if (rect.Width <= 0 || rect.Height <= 0)
                {
                    ((Control)_ctrl).Visible = false;
                    return true;
                }

                // A cell scrolled outside the grid's client area also hides the control; otherwise
                // the control takes the rectangle and is shown.
                if (!rect.IntersectsWith(_g.ClientRectangle))
                {
                    ((Control)_ctrl).Visible = false;
                    return true;
                }

                ((Control)_ctrl).Bounds = rect;
                ((Control)_ctrl).Visible = true;
                return true;
            }
        }
    }
}
