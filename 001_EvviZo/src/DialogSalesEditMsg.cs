/*
 * Shows a message dialog whose manual button opens a PDF named by that button's Tag and whose
 * close button closes the form. Each control sits behind a property whose setter moves its event
 * handlers from the previous control to the newly assigned one. A click on btn_pdf passes the Tag
 * text to PdfOpen. PdfOpen checks CommonTools.IsExistPdf, builds a full path from
 * AppConfig.PATH_MANUAL_DIR, confirms the file exists and hands the path to Process.Start,
 * reporting each failure in a message box. Once the form first appears, focus moves to btn_dummy.
 */
using System;
using System.IO;
using System.Data.SqlClient;
using System.Drawing;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing.Drawing2D;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;
using CommonTools = w.EtcFunction;
using AppConfig = w.ac;

namespace EvviZo
{
    [DesignerGenerated()]
    public partial class DialogSalesEditMsg : Form
    {
        private IContainer components;
        private Panel _pnl_msg;
        private Button _btn_pdf2;
        private Label _lbl_msg1;
        private PictureBox _pbx_icon;
        private Panel _pnl_btn;
        private Button _btn_close;
        private Button _btn_pdf;
        private Label _lbl_msg2;
        private Button _btn_dummy;
        private string plan_code;

        // Windowオーバーライドは、コンポーネント一覧に後処理のクリーンアップを実行します。
        [DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            // base.Dispose runs in the finally block even when disposing the container throws, and
            // a container that was never created is skipped.
            try
            {
                if (disposing && components != null)
                    components.Dispose();
            }
            finally
            {
                base.Dispose(disposing);
            }
        }

        internal virtual Panel pnl_msg
        {
            get
            {
                return _pnl_msg;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_msg = value;
            }
        }

        internal virtual Button btn_pdf2
        {
            get
            {
                return _btn_pdf2;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _btn_pdf2 = value;
            }
        }

        internal virtual Label lbl_msg1
        {
            get
            {
                return _lbl_msg1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_msg1 = value;
            }
        }

        internal virtual PictureBox pbx_icon
        {
            get
            {
                return _pbx_icon;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pbx_icon = value;
            }
        }

        internal virtual Panel pnl_btn
        {
            get
            {
                return _pnl_btn;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_btn = value;
            }
        }

        internal virtual Button btn_close
        {
            get
            {
                return _btn_close;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Detaching from the old button before attaching to the new one keeps
                // btn_close_Click subscribed once, to the current button; assigning null just
                // unhooks it.
                System.EventHandler clickHandler = btn_close_Click;
                if (_btn_close != null)
                    _btn_close.Click -= clickHandler;

                _btn_close = value;
                if (_btn_close != null)
                    _btn_close.Click += clickHandler;
            }
        }

        internal virtual Button btn_pdf
        {
            get
            {
                return _btn_pdf;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // The paint and click handlers move together, so a replaced btn_pdf stops drawing
                // the overlay text and stops opening the PDF.
                PaintEventHandler paintHandler = Button4_Paint;
                System.EventHandler clickHandler = btn_pdf_Click;
                if (_btn_pdf != null)
                {
                    _btn_pdf.Paint -= paintHandler;
                    _btn_pdf.Click -= clickHandler;
                }

                _btn_pdf = value;
                if (_btn_pdf != null)
                {
                    _btn_pdf.Paint += paintHandler;
                    _btn_pdf.Click += clickHandler;
                }
            }
        }
        internal virtual Label lbl_msg2
        {
            get
            {
                return _lbl_msg2;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_msg2 = value;
            }
        }

        internal virtual Button btn_dummy
        {
            get
            {
                return _btn_dummy;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _btn_dummy = value;
            }
        }

        public DialogSalesEditMsg(string ins_plan_code)
        {
            // Load and Shown are hooked before InitializeComponent, and plan_code is cleared and
            // only overwritten after it, so plan_code holds the caller's value from the end of the
            // constructor on.
            Load += new System.EventHandler(DialogSalesEditMsg_Load);
            Shown += new System.EventHandler(Form1_Shown);
            plan_code = "";
            InitializeComponent();
            plan_code = ins_plan_code;
        }

        private void Form1_Shown(object parameterObject, System.EventArgs parameterEventArgs)
        {
            // Shown fires once, on first display, so from then on neither btn_pdf nor btn_close
            // starts out with focus.
            btn_dummy.Focus();
        }

        private void btn_pdf_Click(object parameterObject, System.EventArgs parameterEventArgs)
        {
            // Nothing happens unless Tag holds non-empty text. The cursor is reset here as well as
            // inside PdfOpen because an exception caught inside PdfOpen skips PdfOpen's own reset.
            if (btn_pdf.Tag != null && Operators.CompareString(Conversions.ToString(btn_pdf.Tag), "", false) != 0)
            {
                this.Cursor = Cursors.WaitCursor;
                PdfOpen(Conversions.ToString(btn_pdf.Tag));
                this.Cursor = Cursors.Default;
            }
        }

        private void Button4_Paint(object parameterObject, PaintEventArgs parameterPaintEventArgs)
        {
            Graphics g = parameterPaintEventArgs.Graphics;
            // Paint is raised after the button draws itself, so Constants.SET_MANUAL is drawn over
            // the face 4 pixels in from the top-left corner, in black with the button's font. The
            // cast holds because only the btn_pdf setter attaches this handler.
            g.DrawString(Constants.SET_MANUAL, ((Button)parameterObject).Font, System.Drawing.Brushes.Black, new PointF(4.0f, 4.0f));
        }

        // PDFファイルを表示
        private void PdfOpen(string ins_pdf_file)
        {
            try
            {
                // PDFを表示できるか確認
                if (!CommonTools.IsExistPdf())
                {
                    MessageBox.Show(Constants.MSG_ERR_INST_PDF);
                    return;
                }

                // PDFファイルを開く
                if (Operators.CompareString(ins_pdf_file, "", false) != 0)
                {
                    // An empty name falls through and nothing happens. The directory value and the
                    // name are joined by plain concatenation, so the directory must end with a
                    // separator: "manual\" plus "a.pdf" gives "manual\a.pdf", but "manual" would
                    // give "manuala.pdf". GetFullPath then resolves a relative result against the
                    // current directory.
                    string pdf_file = Path.GetFullPath(AppConfig.PATH_MANUAL_DIR + ins_pdf_file);
                    if (!File.Exists(pdf_file))
                    {
                        // The message carries both the resolved full path and the name as given,
                        // so the user can see which location was searched.
                        MessageBox.Show(Constants.MSG_ERR_NO_PCV + pdf_file + Constants.MSG_ERR_NO_PCV1 + ins_pdf_file + Constants.MSG_ERR_NO_PCV2, Constants.M_KAKUNIN, MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                        return;
                    }

                    // 書類PDF呼出し
                    this.Cursor = Cursors.WaitCursor;
                    System.Diagnostics.Process.Start(pdf_file);
                    // The 100 ms pause blocks the UI thread, keeping the wait cursor up briefly
                    // before it is restored.
                    System.Threading.Thread.Sleep(100);
                    this.Cursor = Cursors.Default;
                }
            }
            catch (Exception ex)
            {
                // Any exception above ends here and skips the cursor reset in this method;
                // btn_pdf_Click restores the default cursor afterwards.
                MessageBox.Show(Constants.ERR_OPEN_PDF + ex.Message, Constants.M_EXCLAM, MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
            }
        }

        private void btn_close_Click(object parameterObject, System.EventArgs parameterEventArgs)
        {
            Close();
        }
    }
}
