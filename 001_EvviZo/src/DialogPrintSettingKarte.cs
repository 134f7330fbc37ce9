/*
 * A print-settings dialog for a customer and pet record, built as a designer-style form whose
 * control properties re-attach their event handlers whenever a control is assigned. The
 * constructor stores the two records, and the preview and next buttons hand off to PreviewKarte
 * and PrintKarte. printer_subroutin sends a C1Report document to the chosen printer. It either
 * applies a device-mode buffer loaded for the printer and form key, or matches paper size, tray,
 * orientation and color by name, then sets margins and prints. SaveRegPrinterParam writes the same
 * printer fields through EtcFunction.SetRegistrySetting under a form key.
 */
using System;
using System.Diagnostics;
using System.Drawing.Printing;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System.Runtime.CompilerServices;
namespace EvviZo
{
    [DesignerGenerated()]
    public partial class DialogPrintSettingKarte : System.Windows.Forms.Form
    {
        // フォームをデザイナ クラスで上書きして、コンポーネント一覧をクリーンアップします。
        [DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            // The base Dispose call sits in finally so the form's own cleanup still runs if
            // disposing the designer components throws.
            try
            {
                if (disposing && components is object)
                {
                    components.Dispose();
                }
            }
            finally
            {
                base.Dispose(disposing);
            }
        }

        /// <summary>
        /// The Load and Shown handlers are attached before InitializeComponent. The two records
        /// passed in replace the empty instances created by the field initializers.
        /// </summary>
        internal DialogPrintSettingKarte(w.CustomerRecord data_karte, w.PetRecord data_header_print) : base()
        {
            Load += new EventHandler(DialogPrintSettingKarte_Load);
            Shown += new EventHandler(DialogPrintSettingKarte_Shown);

            // この呼び出しは、Windows フォーム デザイナで必要です。
            InitializeComponent();

            // InitializeComponent() 呼び出しの後で初期化を追加します。
            this.data_karte = data_karte;
            this.data_header_print = data_header_print;
        }

        internal virtual System.Windows.Forms.Panel pnl_karte { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual System.Windows.Forms.Label Label1 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        private System.Windows.Forms.ComboBox _cbbx_format;

        /// <summary>
        /// Each control property with an event follows the same pattern: the setter unhooks the
        /// handler from the old control and hooks it to the new one. This way, replacing a control
        /// never leaves two controls firing the same handler.
        /// </summary>
        internal virtual System.Windows.Forms.ComboBox cbbx_format
        {
            get
            {
                return _cbbx_format;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // A delegate built from the same method on the same instance compares equal to the
                // one added earlier, so the later -= really removes it.
                var handler = new EventHandler(cbbx_format_SelectedIndexChanged);
                if (_cbbx_format is object)
                {
                    _cbbx_format.SelectedIndexChanged -= handler;
                }

                _cbbx_format = value;
                if (_cbbx_format is object)
                {
                    _cbbx_format.SelectedIndexChanged += handler;
                }
            }
        }

        internal virtual System.Windows.Forms.Panel pnl_print { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual System.Windows.Forms.GroupBox gbx_msg { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual System.Windows.Forms.Label lbl_msg { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual System.Windows.Forms.GroupBox gbx_prt_setting { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual System.Windows.Forms.Label lbl_land { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        private System.Windows.Forms.Button _btn_prt_setting;

        internal virtual System.Windows.Forms.Button btn_prt_setting
        {
            get
            {
                return _btn_prt_setting;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                var handler = new EventHandler(btn_prt_setting_Click);
                if (_btn_prt_setting is object)
                {
                    _btn_prt_setting.Click -= handler;
                }

                _btn_prt_setting = value;
                if (_btn_prt_setting is object)
                {
                    _btn_prt_setting.Click += handler;
                }
            }
        }

        internal virtual System.Windows.Forms.Label lbl_paper_name { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual System.Windows.Forms.Label lbl_prt_name { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual System.Windows.Forms.Label Label13 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual System.Windows.Forms.Label Label14 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual System.Windows.Forms.Label Label15 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual System.Windows.Forms.Label lbl_msg_prtset_load { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        internal virtual System.Windows.Forms.Panel Panel2 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        private System.Windows.Forms.Button _btn_preview;

        internal virtual System.Windows.Forms.Button btn_preview
        {
            get
            {
                return _btn_preview;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                var handler = new EventHandler(btn_preview_Click);
                if (_btn_preview is object)
                {
                    _btn_preview.Click -= handler;
                }

                _btn_preview = value;
                if (_btn_preview is object)
                {
                    _btn_preview.Click += handler;
                }
            }
        }

        /// <summary>
        /// Writes a trace entry, then hands the whole preview job to PreviewKarte.
        /// </summary>
        private void btn_preview_Click(object sender, EventArgs e)
        {
            global::w.EtcFunction.WriteTrace((string)global::g.kk.agur());
            PreviewKarte();
        }

        private System.Windows.Forms.Button _btn_cancel;

        internal virtual System.Windows.Forms.Button btn_cancel
        {
            get
            {
                return _btn_cancel;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                var handler = new EventHandler(btn_cancel_Click);
                if (_btn_cancel is object)
                {
                    _btn_cancel.Click -= handler;
                }

                _btn_cancel = value;
                if (_btn_cancel is object)
                {
                    _btn_cancel.Click += handler;
                }
            }
        }

        private void btn_cancel_Click(object sender, EventArgs e)
        {
            // When the dialog is shown modally, setting DialogResult closes it and returns Cancel
            // to the caller.
            DialogResult = System.Windows.Forms.DialogResult.Cancel;
        }

        private System.Windows.Forms.Button _btn_next;

        internal virtual System.Windows.Forms.Button btn_next
        {
            get
            {
                return _btn_next;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                var handler = new EventHandler(btn_next_Click);
                if (_btn_next is object)
                {
                    _btn_next.Click -= handler;
                }

                _btn_next = value;
                if (_btn_next is object)
                {
                    _btn_next.Click += handler;
                }
            }
        }

        /// <summary>
        /// The next button starts the actual print through PrintKarte after a trace entry.
        /// </summary>
        private void btn_next_Click(object sender, EventArgs e)
        {
            global::w.EtcFunction.WriteTrace((string)global::g.kk.agvb());
            PrintKarte();
        }

        /// <summary> 
        /// 必要なデザイナ変数です。
        /// </summary>
        private System.ComponentModel.IContainer components;

        private System.Windows.Forms.Timer _Timer1;

        /// <summary>
        /// Uses the same detach-and-attach pattern as the other control properties, so Timer1_Tick
        /// follows whichever Timer instance is assigned.
        /// </summary>
        internal virtual System.Windows.Forms.Timer Timer1
        {
            get
            {
                return _Timer1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                var handler = new EventHandler(Timer1_Tick);
                if (_Timer1 is object)
                {
                    _Timer1.Tick -= handler;
                }

                _Timer1 = value;
                if (_Timer1 is object)
                {
                    _Timer1.Tick += handler;
                }
            }
        }

        internal virtual System.Windows.Forms.Button btn_dummy { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

        /// <summary>
        /// These defaults are overwritten by the constructor, so they only matter if the fields are
        /// read before construction finishes.
        /// </summary>
        internal w.CustomerRecord data_karte = new w.CustomerRecord();
        internal w.PetRecord data_header_print = new w.PetRecord();

        // 印刷プリンタ情報      
        private string prt_printername = "";           // プリンタ名
        internal string prt_papername = "";               // 用紙名
        /// <summary>
        /// prt_color starts with the same value that printer_subroutin compares against, so color
        /// printing is on unless this field is changed. prt_landscape starts with a different
        /// value, so it has to be changed to that compared value before landscape is chosen.
        /// </summary>
        internal string prt_landscape = (string)global::g.kk.agun();       // 印刷向き
        internal string prt_color = (string)global::g.kk.abpn();                // カラー
        internal string prt_sourcename = "";            // 給紙トレイ名

        /// <summary>
        /// prt_X and prt_Y are stored together as one setting, joined by a separator string in
        /// SaveRegPrinterParam.
        /// </summary>
        private int prt_X = 0;                        // X方向の余白
        private int prt_Y = 0;                        // Ｙ方向の余白

        private FormPrintPreview _m_frmpreview;

        /// <summary>
        /// Access goes through PreviewFormAccessor, so assigning a preview form also moves the
        /// m_frmpreview_Shown handler from the old form to the new one.
        /// </summary>
        private FormPrintPreview m_frmpreview
        {
            get
            {
                return PreviewFormAccessor.GetPreviewForm(this);
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                PreviewFormAccessor.SetPreviewForm(this, value);
            }
        }

        private string preview_type = "";

        /// <summary>
        /// Each printer field is written as its own value under frm_key, except the two margins,
        /// which share a single combined entry.
        /// </summary>
        private void SaveRegPrinterParam(string frm_key)
        {
            global::w.EtcFunction.SetRegistrySetting(frm_key, global::w.ac.REG_NAME_PRINTERNAME, prt_printername);          // プリンタ名
            global::w.EtcFunction.SetRegistrySetting(frm_key, global::w.ac.REG_NAME_PAPERNAME, prt_papername);              // 用紙名
            // For example, prt_X = 5 and prt_Y = 10 are written as "5", then the separator, then
            // "10".
            global::w.EtcFunction.SetRegistrySetting(frm_key, global::w.ac.wO, Conversions.ToString(prt_X) + (string)global::g.kk.zae() + Conversions.ToString(prt_Y)); // 余白X, Yサイド

            // 印刷向き
            global::w.EtcFunction.SetRegistrySetting(frm_key, global::w.ac.REG_NAME_LANDSCAPE, prt_landscape);
            global::w.EtcFunction.SetRegistrySetting(frm_key, global::w.ac.REG_NAME_SOURCENAME, prt_sourcename);             // 給紙トレイ名
            global::w.EtcFunction.SetRegistrySetting(frm_key, global::w.ac.REG_NAME_COLOR, prt_color);                       // カラー
        }

        /// <summary>
        /// Prints csreport's PrintDocument on prt_printername. Any exception is caught and shown in
        /// a warning box, so callers never see a print failure.
        /// </summary>
        private void printer_subroutin(C1.C1Report.C1Report csreport, string frm_key)
        {
            var StopWatch = new Stopwatch();
            StopWatch.Start();
            var bufferHandle = IntPtr.Zero;

            try
            {
                global::w.EtcFunction.WriteTrace((string)global::g.kk.aguu());
                System.Drawing.Printing.PrintDocument prtDoc = csreport.Document;

                // The printer name is set first, because the paper sizes and trays searched below
                // belong to whichever printer is selected here.
                prtDoc.PrinterSettings.PrinterName = prt_printername;

                // A non-zero handle means a saved device mode exists for this printer and form
                // key. This method then owns that memory and frees it in finally.
                bufferHandle = global::w.EtcFunction.LoadLayoutFile(prt_printername, frm_key);

                if (bufferHandle != IntPtr.Zero)
                {
                    // SetHdevmode copies the device mode into the settings. That is why the buffer
                    // can be freed once printing ends, and why both the page and printer settings
                    // are given it.
                    prtDoc.DefaultPageSettings.SetHdevmode(bufferHandle);
                    prtDoc.PrinterSettings.SetHdevmode(bufferHandle);
                }
                else
                {
                    // PrinterSettings 初期化
                    var ps = prtDoc.DefaultPageSettings.PrinterSettings;

                    // PaperSize
                    foreach (System.Drawing.Printing.PaperSize ppr in ps.PaperSizes)
                    {
                        // The name comparison is case-sensitive. If no paper size or tray matches,
                        // the printer's existing default stays in place.
                        if (Operators.CompareString(ppr.PaperName, prt_papername, false) == 0)
                        {
                            ps.DefaultPageSettings.PaperSize = ppr;
                            break;
                        }
                    }

                    // 給紙トレイ
                    foreach (System.Drawing.Printing.PaperSource source in ps.PaperSources)
                    {
                        if (Operators.CompareString(source.SourceName, prt_sourcename, false) == 0)
                        {
                            ps.DefaultPageSettings.PaperSource = source;
                            break;
                        }
                    }

                    // 印刷向き
                    ps.DefaultPageSettings.Landscape = Operators.CompareString(prt_landscape, (string)global::g.kk.abpn(), false) == 0;

                    // カラー印刷
                    ps.DefaultPageSettings.Color = Operators.CompareString(prt_color, (string)global::g.kk.abpn(), false) == 0;

                    // Landscape and Color above are true only when the stored text equals the
                    // compared value exactly. Any other value, including one with different case,
                    // means portrait or monochrome.
                    prtDoc.DefaultPageSettings.PrinterSettings = ps;
                    prtDoc.PrinterSettings = ps;
                }

                // 余白設定
                var margin = m_PrinterMarginCorrectCalc(prtDoc, csreport);
                // Margins are computed after the device mode or paper settings are applied,
                // because the calculation reads the printable area and orientation those settings
                // produce.
                prtDoc.DefaultPageSettings.Margins = margin;
                prtDoc.PrinterSettings.DefaultPageSettings.Margins = margin;

                global::w.EtcFunction.WriteTrace((string)global::g.kk.aguv());
                global::w.EtcFunction.WriteTrace((string)global::g.kk.ahnd());
                // Print runs synchronously. The trace entries before and after it bracket the time
                // spent spooling.
                prtDoc.Print();
                global::w.EtcFunction.WriteTrace((string)global::g.kk.almk());

                global::w.EtcFunction.WriteTrace((string)global::g.kk.aoht());
            }
            catch (Exception ex)
            {
                // The exception message is appended to a fixed prefix. The dialog stays open, so
                // the user can change settings and retry.
                System.Windows.Forms.MessageBox.Show((string)global::g.kk.aemh() + ex.Message, (string)global::g.kk.aemi(), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Warning);
            }
            finally
            {
                // Runs on success and failure alike, so a loaded device-mode buffer is released
                // even when printing throws.
                if (bufferHandle != IntPtr.Zero)
                    System.Runtime.InteropServices.Marshal.FreeHGlobal(bufferHandle);
            }

            // The cursor is reset after the try block, which also covers the case where an
            // exception was caught.
            Cursor = System.Windows.Forms.Cursors.Default;
        }

        private void Loc_PrintPage(object sender, C1.C1Report.ReportEventArgs e)
        {
        }

        /// <summary>
        /// PrintableArea is in hundredths of an inch, and multiplying by 0.254 turns it into
        /// millimetres. For example, a width of 800 becomes 203.2 mm. The result is converted back
        /// for Margins, whose right margin is always 0.
        /// </summary>
        private System.Drawing.Printing.Margins m_PrinterMarginCorrectCalc(System.Drawing.Printing.PrintDocument print_document, double MgLeft, double MgTop, double MgBottom)
        {
            System.Drawing.RectangleF prtArea = print_document.DefaultPageSettings.PrintableArea;

            // 用紙サイズ、印刷可能領域をmmに変換
            System.Drawing.RectangleF mmPrtArea = new System.Drawing.RectangleF((float)(prtArea.X * 0.254), (float)(prtArea.Y * 0.254), (float)(prtArea.Width * 0.254), (float)(prtArea.Height * 0.254));

            // 横向き設定で印刷可能領域が縦長のときは縦横反転
            if (prtArea.Width < prtArea.Height && print_document.PrinterSettings.DefaultPageSettings.Landscape == true)
            {
                // A landscape setting with a tall printable area has X and Y and width and height
                // swapped, so the rest of the calculation works in landscape terms.
                mmPrtArea = new System.Drawing.RectangleF((float)(prtArea.Y * 0.254), (float)(prtArea.X * 0.254), (float)(prtArea.Height * 0.254), (float)(prtArea.Width * 0.254));
            }

            // 印刷範囲の幅
            double Ws = mmPrtArea.Width - MgLeft;
            // Ws is clamped to 0 when the left margin exceeds the printable width. For example,
            // 203.2 − 10 = 193.2, and with X = 6.35 mm this gives Xs = 6.35 + 96.6 = 102.95 mm.
            if (Ws < 0)
            {
                Ws = 0;
            }
            // 印刷範囲の開始点 LEFTから
            double Xs = mmPrtArea.X + Ws / 2;        // PrintableAreaの原点からの距離

            // 上部余白
            double Hs = mmPrtArea.Y;
            // The top margin is the printable-area offset, raised to MgTop when the printer's own
            // offset is smaller.
            if (Hs < MgTop)
            {
                Hs = MgTop;
            }

            // 下部余白
            double Ys = 297 - mmPrtArea.Y - mmPrtArea.Height; // A4 / 210 or 297 onry

            // 横向き設定で印刷可能領域が縦長のときは用紙の縦を210mmとする
            if (prtArea.Width < prtArea.Height && print_document.PrinterSettings.DefaultPageSettings.Landscape == true)
            {
                // In the swapped landscape case the page height is 210 mm instead of 297. The
                // bottom margin is whatever the paper height leaves below the printable area.
                Ys = 210 - mmPrtArea.Y - mmPrtArea.Height;
            }

            // Ys is first clamped to 0, then raised to at least MgBottom. For example, 297 − 6.35
            // − 287.02 = 3.63 mm; with MgBottom = 5 this becomes 5 mm, which is 19.685 hundredths
            // and rounds to 20.
            if (Ys < 0)
            {
                Ys = 0;
            }
            if (Ys < MgBottom)
            {
                Ys = MgBottom;
            }

            // 左側余白、右側余白、上部余白、下部余白
            var margin = new System.Drawing.Printing.Margins((int)System.Math.Round(Xs / 0.254), 0, (int)System.Math.Round(Hs / 0.254), (int)System.Math.Round(Ys / 0.254));
            // Dividing by 0.254 turns millimetres back into hundredths of an inch, so Xs = 102.95
            // mm becomes a left margin of 405.
            return margin;
        }

        /// <summary>
        /// Static helpers behind the m_frmpreview property. They cast the object argument to this
        /// dialog, so passing any other type throws InvalidCastException.
        /// </summary>
        internal class PreviewFormAccessor
        {
            public PreviewFormAccessor()
            {
            }

            internal static FormPrintPreview GetPreviewForm(object d)
            {
                return ((DialogPrintSettingKarte)d)._m_frmpreview;
            }

            internal static void SetPreviewForm(object d, FormPrintPreview e)
            {
                EventHandler wa;
                // The handler is unhooked from the previous preview form before the field changes,
                // so m_frmpreview_Shown fires only for the current preview form.
                wa = new EventHandler(((DialogPrintSettingKarte)d).m_frmpreview_Shown);
                if (((DialogPrintSettingKarte)d)._m_frmpreview is object)
                {
                    ((DialogPrintSettingKarte)d)._m_frmpreview.Shown -= wa;
                }

                ((DialogPrintSettingKarte)d)._m_frmpreview = e;
                if (((DialogPrintSettingKarte)d)._m_frmpreview is object)
                {
                    ((DialogPrintSettingKarte)d)._m_frmpreview.Shown += wa;
                }
            }
        }
    }
}
