using C1.Win.C1FlexGrid;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Diagnostics;
using System.Drawing;
using System.Drawing.Printing;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Threading;
using System.Windows.Forms;

namespace EvviZo
{
    [DesignerGenerated()]
    public partial class DialogPrintSettingPostCard : Form
    {
        private System.ComponentModel.IContainer components;
        [AccessedThroughProperty("Panel2")]
        private Panel _Panel2;

        [AccessedThroughProperty("btn_preview")]
        private Button _btn_preview;

        [AccessedThroughProperty("btn_cancel")]
        private Button _btn_cancel;

        [AccessedThroughProperty("btn_next")]
        private Button _btn_next;

        [AccessedThroughProperty("pnl_postcard")]
        private Panel _pnl_postcard;

        [AccessedThroughProperty("pnl_print")]
        private Panel _pnl_print;

        [AccessedThroughProperty("gbx_msg")]
        private GroupBox _gbx_msg;
        [AccessedThroughProperty("lbl_msg")]
        private Label _lbl_msg;

        [AccessedThroughProperty("gbx_prt_setting")]
        private GroupBox _gbx_prt_setting;
        [AccessedThroughProperty("lbl_land")]
        private Label _lbl_land;

        [AccessedThroughProperty("btn_prt_setting")]
        private Button _btn_prt_setting;

        [AccessedThroughProperty("lbl_paper_name")]
        private Label _lbl_paper_name;

        [AccessedThroughProperty("lbl_prt_name")]
        private Label _lbl_prt_name;
        [AccessedThroughProperty("Label13")]
        private Label _Label13;
        [AccessedThroughProperty("Label14")]
        private Label _Label14;
        [AccessedThroughProperty("Label15")]
        private Label _Label15;

        [AccessedThroughProperty("lbl_msg_prtset_load")]
        private Label _lbl_msg_prtset_load;

        [AccessedThroughProperty("cbx_postpaid")]
        private CheckBox _cbx_postpaid;
        [AccessedThroughProperty("cbx_petname")]
        private CheckBox _cbx_petname;

        [AccessedThroughProperty("Timer1")]
        private System.Windows.Forms.Timer _Timer1;

        [AccessedThroughProperty("btn_dummy")]
        private Button _btn_dummy;

        internal clsPrintStruct printstruct;
        internal clsPrintDatas printdatas;
        private string prop_string_amPrinterName;
        internal string prop_string_amPrinterSetting;
        internal string prop_string_amPrinterLandscape;
        internal string prop_string_amPrinterColor;
        internal string prop_string_amPapersource;
        private int prop_int32_amPageSize;
        private int prop_int32_amHDevMode;

        [AccessedThroughProperty("m_frmpreview")]
        private FormPrintPreview _m_frmpreview;

        private string prop_string_fxPath;

        [DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            try
            {
                if (disposing && components != null)
                {
                    components.Dispose();
                }
            }
            finally
            {
                base.Dispose(disposing);
            }
        }

        internal virtual Panel Panel2
        {
            get
            {
                Panel result;
                result = _Panel2;
                return result;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Panel2 = value;
            }
        }

        internal virtual Button btn_preview
        {
            get
            {
                Button result;
                result = _btn_preview;
                return result;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                Button _btn_preview = this._btn_preview;
                if (_btn_preview != null)
                {
                    _btn_preview.Click -= this.btn_preview_Click;
                }
                this._btn_preview = value;
                _btn_preview = this._btn_preview;
                if (_btn_preview != null)
                {
                    _btn_preview.Click += this.btn_preview_Click;
                }
            }
        }

        internal virtual Button btn_cancel
        {
            get
            {
                Button result;
                result = _btn_cancel;
                return result;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                Button _btn_cancel = this._btn_cancel;
                if (_btn_cancel != null)
                {
                    _btn_cancel.Click -= this.btn_cancel_Click;
                }
                this._btn_cancel = value;
                _btn_cancel = this._btn_cancel;
                if (_btn_cancel != null)
                {
                    _btn_cancel.Click += this.btn_cancel_Click;
                }
            }
        }

        internal virtual Button btn_next
        {
            get
            {
                Button result;
                result = _btn_next;
                return result;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                Button _btn_next = this._btn_next;
                if (_btn_next != null)
                {
                    _btn_next.Click -= this.btn_next_Click;
                }
                this._btn_next = value;
                _btn_next = this._btn_next;
                if (_btn_next != null)
                {
                    _btn_next.Click += this.btn_next_Click;
                }
            }
        }

        internal virtual Panel pnl_postcard
        {
            get
            {
                Panel result;
                result = _pnl_postcard;
                return result;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_postcard = value;
            }
        }

        internal virtual Panel pnl_print
        {
            get
            {
                Panel result;
                result = _pnl_print;
                return result;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_print = value;
            }
        }

        internal virtual GroupBox gbx_msg
        {
            get
            {
                GroupBox result;
                result = _gbx_msg;
                return result;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _gbx_msg = value;
            }
        }

        internal virtual Label lbl_msg
        {
            get
            {
                Label result;
                result = _lbl_msg;
                return result;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_msg = value;
            }
        }

        internal virtual GroupBox gbx_prt_setting
        {
            get
            {
                GroupBox result;
                result = _gbx_prt_setting;
                return result;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _gbx_prt_setting = value;
            }
        }

        internal virtual Label lbl_land
        {
            get
            {
                Label result;
                result = _lbl_land;
                return result;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_land = value;
            }
        }

        internal virtual Button btn_prt_setting
        {
            get
            {
                Button result;
                result = _btn_prt_setting;
                return result;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                Button _btn_prt_setting = this._btn_prt_setting;
                if (_btn_prt_setting != null)
                {
                    _btn_prt_setting.Click -= this.btn_prt_setting_Click;
                }
                this._btn_prt_setting = value;
                _btn_prt_setting = this._btn_prt_setting;
                if (_btn_prt_setting != null)
                {
                    _btn_prt_setting.Click += this.btn_prt_setting_Click;
                }
            }
        }

        internal virtual Label lbl_paper_name
        {
            get
            {
                Label result;
                result = _lbl_paper_name;
                return result;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_paper_name = value;
            }
        }

        internal virtual Label lbl_prt_name
        {
            get
            {
                Label result;
                result = _lbl_prt_name;
                return result;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_prt_name = value;
            }
        }

        internal virtual Label Label13
        {
            get
            {
                Label result;
                result = _Label13;
                return result;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label13 = value;
            }
        }

        internal virtual Label Label14
        {
            get
            {
                Label result;
                result = _Label14;
                return result;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label14 = value;
            }
        }

        internal virtual Label Label15
        {
            get
            {
                Label result;
                result = _Label15;
                return result;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label15 = value;
            }
        }

        internal virtual Label lbl_msg_prtset_load
        {
            get
            {
                Label result;
                result = _lbl_msg_prtset_load;
                return result;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_msg_prtset_load = value;
            }
        }

        internal virtual CheckBox cbx_postpaid
        {
            get
            {
                CheckBox result;
                result = _cbx_postpaid;
                return result;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _cbx_postpaid = value;
            }
        }

        internal virtual CheckBox cbx_petname
        {
            get
            {
                CheckBox result;
                result = _cbx_petname;
                return result;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _cbx_petname = value;
            }
        }

        internal virtual System.Windows.Forms.Timer Timer1
        {
            get
            {
                System.Windows.Forms.Timer result;
                result = _Timer1;
                return result;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler __Timer1_Tick = Timer1_Tick;
                System.Windows.Forms.Timer _Timer = _Timer1;
                if (_Timer != null)
                {
                    _Timer.Tick -= __Timer1_Tick;
                }
                _Timer1 = value;
                _Timer = _Timer1;
                if (_Timer != null)
                {
                    _Timer.Tick += __Timer1_Tick;
                }
            }
        }

        internal virtual Button btn_dummy
        {
            get
            {
                Button result;
                result = _btn_dummy;
                return result;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _btn_dummy = value;
            }
        }

        internal DialogPrintSettingPostCard(clsPrintStruct ps, clsPrintDatas pd)
        {
            this.Load += DialogPrintSettingPostCard_Load;
            this.Shown += DialogPrintSettingPostCard_Shown;
            this.printstruct = new clsPrintStruct();
            this.printdatas = new clsPrintDatas();

            //初期化
            prop_string_amPrinterName = "";
            prop_string_amPrinterSetting = "";
            prop_string_amPrinterLandscape = clsConstJournal.to_echelon;
            prop_string_amPrinterColor = clsConstJournal.to_mstat;
            prop_string_amPapersource = "";
            prop_int32_amPageSize = 0;
            prop_int32_amHDevMode = 0;
            prop_string_fxPath = "";
            InitializeComponent();

            this.printstruct = ps;
            this.printdatas = pd;
        }

        private void btn_next_Click(object sender, EventArgs e)
        {
            clsProcessCommon.subSaveProcessIndication("POSTCARD_PRTSET_NEXT");
            subMakeProcessNext();
        }

        private void btn_cancel_Click(object sender, EventArgs e)
        {
            this.DialogResult = DialogResult.Cancel;
        }

        private void btn_preview_Click(object sender, EventArgs e)
        {
            clsProcessCommon.subSaveProcessIndication("プリント設定変更終了[プレビューへ]");
            subMakeProcessPreview();
        }

        private void SaveRegistryDateTime(string strKey)
        {
            //登録処理
            clsProcessCommon.subSaveRegistry(strKey, clsConstProcessCommon.REG_NAME_PRINTERNAME, this.prop_string_amPrinterName);
            clsProcessCommon.subSaveRegistry(strKey, clsConstProcessCommon.REG_NAME_PAPERNAME, this.prop_string_amPrinterSetting);
            clsProcessCommon.subSaveRegistry(strKey, clsConstProcessCommon.REG_NAME_PAPERSIZE, this.prop_int32_amPageSize + clsConstCommon.to_level + this.prop_int32_amHDevMode);
            clsProcessCommon.subSaveRegistry(strKey, clsConstProcessCommon.REG_NAME_LANDSCAPE, this.prop_string_amPrinterLandscape);
            clsProcessCommon.subSaveRegistry(strKey, clsConstProcessCommon.REG_NAME_SOURCENAME, this.prop_string_amPapersource);
            clsProcessCommon.subSaveRegistry(strKey, clsConstProcessCommon.REG_NAME_COLOR, this.prop_string_amPrinterColor);
        }

        private void subPrint(C1.C1Report.C1Report report1, string strJournalPrintName)
        {
            Stopwatch stopwatch = new Stopwatch();
            IntPtr hdevmode = IntPtr.Zero;
            try
            {
                stopwatch.Start();
                clsProcessCommon.subSaveProcessIndication(clsConstProcessCommon.REPORT_NAME_NONPAPERBILL_PRINTED_START_TIME);
                PrintDocument utyprint = report1.Document;
                utyprint.PrinterSettings.PrinterName = this.prop_string_amPrinterName;
                hdevmode = clsProcessCommon.getLocalHDevmode(this.prop_string_amPrinterName, strJournalPrintName);
                //シンクライアント対応
                if (hdevmode != IntPtr.Zero)
                {
                    utyprint.DefaultPageSettings.SetHdevmode(hdevmode);
                    utyprint.PrinterSettings.SetHdevmode(hdevmode);
                }
                else
                {
                    PrinterSettings printersettings = utyprint.DefaultPageSettings.PrinterSettings;
                    PaperSize papersizeTmp;
                    foreach (PaperSize tempPaperSizeLoopVariable_papersizeTmp in printersettings.PaperSizes)
                    {
                        papersizeTmp = tempPaperSizeLoopVariable_papersizeTmp;
                        if ((papersizeTmp.PaperName == this.prop_string_amPrinterSetting))
                        {
                            utyprint.DefaultPageSettings.PaperSize = papersizeTmp;
                            break;
                        }
                    }
                    PaperSource papersourceTmp;
                    foreach (PaperSource tempPaperSourceLoopVariable_papersourceTmp in printersettings.PaperSources)
                    {
                        papersourceTmp = tempPaperSourceLoopVariable_papersourceTmp;
                        if ((papersourceTmp.SourceName == this.prop_string_amPapersource))
                        {
                            utyprint.DefaultPageSettings.PaperSource = papersourceTmp;
                            break;
                        }
                    }
                    if ((this.prop_string_amPrinterLandscape == clsConstJournal.to_mstat))
                    {
                        utyprint.DefaultPageSettings.Landscape = true;
                    }
                    else
                    {
                        utyprint.DefaultPageSettings.Landscape = false;
                    }
                    if ((this.prop_string_amPrinterColor == clsConstJournal.to_mstat))
                    {
                        utyprint.DefaultPageSettings.Color = true;
                    }
                    else
                    {
                        utyprint.DefaultPageSettings.Color = false;
                    }

                    utyprint.DefaultPageSettings.PrinterSettings = printersettings;
                    utyprint.PrinterSettings = printersettings;
                }
                Margins margins = new Margins(0, 0, 0, 0);
                utyprint.DefaultPageSettings.Margins = margins;
                utyprint.PrinterSettings.DefaultPageSettings.Margins = margins;

                clsProcessCommon.subSaveProcessIndication(clsConstProcessCommon.REPORT_NAME_NONPAPERBILL_REPORT_START);
                clsProcessCommon.subSaveProcessIndication(clsConstProcessCommon.REPORT_NAME_NONPAPERBILL_PRINT_START);
                //アプリケーションプリント
                utyprint.Print();
                clsProcessCommon.subSaveProcessIndication(clsConstProcessCommon.REPORT_NAME_NONPAPERBILL_PRINT_END);
                clsProcessCommon.subSaveProcessIndication(clsConstProcessCommon.REPORT_NAME_NONPAPERBILL_REPORT_END);
            }
            catch (Exception eException)
            {
                MessageBox.Show(clsConstProcessCommon.MESSAGE_NONPAPERBILL_PRINTED_FAILED + eException.Message, clsConstProcessCommon.TITLE_NONPAPERBILL_PRINTED_FAILED, MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
            }
            finally
            {
                if (hdevmode != IntPtr.Zero) Marshal.FreeHGlobal(hdevmode);
            }
            this.Cursor = Cursors.Default;
        }

        private FormPrintPreview m_frmpreview
        {
            get
            {
                return _m_frmpreview;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler __m_frmpreview_shwon = m_frmpreview_shwon;
                if (_m_frmpreview != null)
                {
                    _m_frmpreview.Shown -= __m_frmpreview_shwon;
                }
                _m_frmpreview = value;
                if (_m_frmpreview != null)
                {
                    _m_frmpreview.Shown += __m_frmpreview_shwon;
                }
            }
        }

        private void PdfReport1_ReportStart(object sender, C1.C1Report.ReportEventArgs e)
        {
        }
    }
}
