/*
 * Holds the DM print-setting dialog's state and the helpers that choose where its printer choices
 * live in the registry, save them, and compute report margins. The constructor records the print
 * type, DM type, tack-seal list and tack-seal flag, and Load then runs _Init. The print button
 * hides the dialog and passes it to the DM child form before closing. _GetPrinter and _GetSetting
 * both branch on _printType and _dmType, with _isTackSeal splitting the user, file-import and
 * pick-up cases, and _SetPrinter writes six field values under a given key. GetMargin converts the
 * report width and the printer's printable area into millimetres, centres the report horizontally,
 * and turns the result back into hundredths of an inch.
 */
using System.Collections.Generic;
using System.Runtime.CompilerServices;
using System;
using System.Drawing;
using System.Drawing.Printing;
using C1.C1Excel;
using C1.C1Report;
using Microsoft.Win32;
using System.Management;
using System.Linq;
using System.Windows.Forms;
using EvviZo;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using global::g;
using global::w;

namespace EvviZo {
    public partial class DialogPrintSettingDm : Form {
        // プリントの種類
        public enum PrintType {
            /// <summary>
            /// The numbers are given explicitly, so each member keeps its value even if the members
            /// are reordered.
            /// </summary>
            Dm = 0,
            PostCard = 1,
            Tackseal = 2,
            DmList = 3
        }

        // 印刷の種類
        private PrintType _printType;
        // DM種類
        private FormDM.DmType _dmType;

        // タックシール種類リスト
        private List<string[]> _tackSealTypeList = null;

        // タックシール印刷画面かどうか
        private readonly bool _isTackSeal = false;

        // プリンタ名
        private string _printerName = "";

        // 用紙名
        internal string _paperName = "";
        // 印刷方向
        internal string _landscape = (string)kk.agun();

        // 色
        internal string _color = (string)kk.abpn();

        // ソース名
        internal string _sourceName = "";

        // 横幅
        private int _paperWidth = 0;

        // 縦幅
        private int _paperHeight = 0;

        // コンストラクタ
        internal DialogPrintSettingDm(PrintType printType, FormDM.DmType dmType, List<string[]> tackSealTypeList, bool from = false) {
            // The handlers are attached before InitializeComponent. The fields below are set
            // before Load fires, because Load only runs when the form is first shown, so _Init
            // already sees them.
            Shown += _DialogPrintSettingDm_Shown;
            Load += DialogPrintSettingDm_Load;
            InitializeComponent();

            _printType = printType;
            _dmType = dmType;
            _tackSealTypeList = tackSealTypeList;
            // from becomes _isTackSeal. It only changes the result for the User1 to User5,
            // FileImport and PickUp DM types in the two lookup methods below.
            _isTackSeal = from;
        }

        // Form読込時
        private void DialogPrintSettingDm_Load(System.Object sender, System.EventArgs e) {
            _Init();
        }

        // 印刷ボタン押下
        private void btn_print_Click(System.Object sender, System.EventArgs e) {
            // The dialog is hidden and the owner activated before DialogPrintSettingDm_End runs.
            // Owner must be set, or Activate throws a NullReferenceException.
            Visible = false;
            Owner.Activate();
            // Passes this dialog itself, so the receiving form can read the internal fields such
            // as _paperName, _landscape, _color and _sourceName.
            global::EvviZo.My.MyProject.Forms.MDIParentStart.childFormDM.DialogPrintSettingDm_End(this);
            Cursor = Cursors.Default;
            // The owner is activated a second time after the callback and the cursor reset, just
            // before the dialog closes.
            Owner.Activate();
            Close();
        }

        // プレビューボタン押下
        private void btn_preview_Click(System.Object sender, System.EventArgs e) {
            _Preview();
        }

        // キャンセルボタン押下
        private void btn_cancel_Click(System.Object sender, System.EventArgs e) {
            // DialogResult is set before Close, so a caller that used ShowDialog gets Cancel back.
            DialogResult = System.Windows.Forms.DialogResult.Cancel;
            Close();
        }

        // 印刷情報を取得
        private string _GetPrinter() {
            // Returns one of the ac constants, chosen by print type and then DM type. The grouping
            // mirrors _GetSetting: ue goes with the op suffix and uf with oq. For DmList with any
            // DM type other than FileImport or PickUp, the result stays empty.
            string regpath = "";

            switch (_printType) {
                case PrintType.Dm:
                    switch (_dmType) {
                        case FormDM.DmType.Normal:
                        case FormDM.DmType.Unpaid:
                            regpath = ac.ue;
                            break;
                        case FormDM.DmType.Filaria:
                        case FormDM.DmType.Vaccine:
                        case FormDM.DmType.Nomi:
                        case FormDM.DmType.Kyoken:
                        case FormDM.DmType.KyokenIssueList:
                        case FormDM.DmType.PetKind:
                            regpath = ac.uf;
                            break;
                        case FormDM.DmType.User1:
                        case FormDM.DmType.User2:
                        case FormDM.DmType.User3:
                        case FormDM.DmType.User4:
                        case FormDM.DmType.User5:
                        case FormDM.DmType.FileImport:
                        case FormDM.DmType.PickUp:
                            // These DM types give different values depending on whether the dialog
                            // was opened as the tack-seal screen.
                            if (_isTackSeal) {
                                regpath = ac.uf;
                            } else {
                                regpath = ac.ue;
                            }
                            break;
                        case FormDM.DmType.ListCustNo:
                        case FormDM.DmType.ListKana:
                        // Any DM type not listed gets the same value as the list types.
                        default:
                            regpath = ac.uf;
                            break;
                    }
                    break;
                case PrintType.PostCard:
                    regpath = ac.pv;
                    break;
                case PrintType.Tackseal:
                    regpath = ac.ue;
                    break;
                case PrintType.DmList:
                    switch (_dmType) {
                        case FormDM.DmType.FileImport:
                            regpath = ac.uh;
                            break;
                        case FormDM.DmType.PickUp:
                            regpath = ac.ug;
                            break;
                    }
                    break;
            }

            return regpath;
        }

        // 印刷情報を取得
        private string _GetSetting() {
            // Builds a key path as ac.REG_PATH + kk.aber() + a suffix that depends on the print
            // and DM type. If that key does not exist, it switches to a second family of paths.
            string regpath = "";

            switch (_printType) {
                // DM印刷
                case PrintType.Dm:
                    // DM種類
                    switch (_dmType) {
                        // はがき、仕分けリスト
                        case FormDM.DmType.Normal:
                        case FormDM.DmType.Unpaid:
                            regpath = ac.REG_PATH + (string)kk.aber() + ac.op;
                            break;
                        // フィラリア、ワクチン・予約、のみ、キョーケン情報、キョーケン連絡履歴、品種一覧
                        case FormDM.DmType.Filaria:
                        case FormDM.DmType.Vaccine:
                        case FormDM.DmType.Nomi:
                        case FormDM.DmType.Kyoken:
                        case FormDM.DmType.KyokenIssueList:
                        case FormDM.DmType.PetKind:
                            regpath = ac.REG_PATH + (string)kk.aber() + ac.oq;
                            break;
                        // 仕分けリスト１～５、ファイル取込、印刷対象選択
                        case FormDM.DmType.User1:
                        case FormDM.DmType.User2:
                        case FormDM.DmType.User3:
                        case FormDM.DmType.User4:
                        case FormDM.DmType.User5:
                        case FormDM.DmType.FileImport:
                        case FormDM.DmType.PickUp:
                            if (_isTackSeal) {
                                // タックシール
                                regpath = ac.REG_PATH + (string)kk.aber() + ac.oq;
                            } else {
                                // はがき、用紙選択
                                regpath = ac.REG_PATH + (string)kk.aber() + ac.op;
                            }
                            break;
                        // 顧客番号一覧、かな検索
                        case FormDM.DmType.ListCustNo:
                        case FormDM.DmType.ListKana:
                        default:
                            regpath = ac.REG_PATH + (string)kk.aber() + ac.oq;
                            break;
                    }
                    break;
                // 返信ハガキ
                case PrintType.PostCard:
                    regpath = ac.REG_PATH + (string)kk.aber() + ac.os;
                    break;
                // タックシール
                case PrintType.Tackseal:
                    regpath = ac.REG_PATH + (string)kk.aber() + ac.op;
                    break;
                // DM一覧
                case PrintType.DmList:
                    switch (_dmType) {
                        // ファイル取込
                        case FormDM.DmType.FileImport:
                            regpath = ac.REG_PATH + (string)kk.aber() + ac.ou;
                            break;
                        // 印刷対象選択
                        case FormDM.DmType.PickUp:
                            regpath = ac.REG_PATH + (string)kk.aber() + ac.ot;
                            break;
                    }
                    break;
            }

            // Registry.GetValue returns null only when the key itself does not exist. A missing
            // value name under an existing key returns the default "", so the fallback runs only
            // for an absent key.
            if (Information.IsNothing(Registry.GetValue(regpath, ac.REG_NAME_PRINTERNAME, ""))) {
                // The fallback paths drop the kk.aber() segment. They use kk.avcp() where the
                // first pass used ac.op, kk.avgz() where it used ac.oq, and kk.avha() for
                // PostCard. Example: Tackseal first tries REG_PATH + kk.aber() + ac.op; if that
                // key is missing, it returns REG_PATH + kk.avcp().
                switch (_printType) {
                    // DM印刷
                    case PrintType.Dm:
                        // DM種類
                        switch (_dmType) {
                            // はがき、仕分けリスト
                            case FormDM.DmType.Normal:
                            case FormDM.DmType.Unpaid:
                                regpath = ac.REG_PATH + (string)kk.avcp();
                                break;
                            // フィラリア、ワクチン・予約、のみ、キョーケン情報、キョーケン連絡履歴、品種一覧
                            case FormDM.DmType.Filaria:
                            case FormDM.DmType.Vaccine:
                            case FormDM.DmType.Nomi:
                            case FormDM.DmType.Kyoken:
                            case FormDM.DmType.KyokenIssueList:
                            case FormDM.DmType.PetKind:
                                regpath = ac.REG_PATH + (string)kk.avgz();
                                break;
                            // 仕分けリスト１～５、ファイル取込、印刷対象選択
                            case FormDM.DmType.User1:
                            case FormDM.DmType.User2:
                            case FormDM.DmType.User3:
                            case FormDM.DmType.User4:
                            case FormDM.DmType.User5:
                            case FormDM.DmType.FileImport:
                            case FormDM.DmType.PickUp:
                                if (_isTackSeal) {
                                    // タックシール
                                    regpath = ac.REG_PATH + (string)kk.avgz();
                                } else {
                                    // はがき、用紙選択
                                    regpath = ac.REG_PATH + (string)kk.avcp();
                                }
                                break;
                            // 顧客番号一覧、かな検索
                            case FormDM.DmType.ListCustNo:
                            case FormDM.DmType.ListKana:
                            default:
                                regpath = ac.REG_PATH + (string)kk.avgz();
                                break;
                        }
                        break;
                    // 返信ハガキ
                    case PrintType.PostCard:
                        regpath = ac.REG_PATH + (string)kk.avha();
                        break;
                    // タックシール
                    case PrintType.Tackseal:
                        regpath = ac.REG_PATH + (string)kk.avcp();
                        break;
                    // DM一覧
                    case PrintType.DmList:
                        // In the fallback, DmList FileImport maps to kk.avgz() and PickUp to
                        // kk.avcp(). In the first pass these two had their own suffixes, ou and
                        // ot.
                        switch (_dmType) {
                            // ファイル取込
                            case FormDM.DmType.FileImport:
                                regpath = ac.REG_PATH + (string)kk.avgz();
                                break;
                            // 印刷対象選択
                            case FormDM.DmType.PickUp:
                                regpath = ac.REG_PATH + (string)kk.avcp();
                                break;
                        }
                        break;
                }
            }

            // Returns the first-pass path when its key exists, otherwise the fallback path chosen
            // above.
            return regpath;
        }

        // 印刷情報を設定
        private void _SetPrinter(string regpath) {
            // Writes the current field values under regpath. Nothing here reads the controls, so
            // the fields must already hold the user's choice before this is called.
            global::w.EtcFunction.SetRegistrySetting(regpath, ac.REG_NAME_PRINTERNAME, _printerName);
            global::w.EtcFunction.SetRegistrySetting(regpath, ac.REG_NAME_PAPERNAME, _paperName);
            // Width and height are stored as one string, joined by the separator from kk.zae().
            // With the initial field values this is "0", the separator, then "0".
            global::w.EtcFunction.SetRegistrySetting(regpath, ac.wO, Conversions.ToString(_paperWidth) + (string)kk.zae() + Conversions.ToString(_paperHeight));
            global::w.EtcFunction.SetRegistrySetting(regpath, ac.REG_NAME_LANDSCAPE, _landscape);
            global::w.EtcFunction.SetRegistrySetting(regpath, ac.REG_NAME_SOURCENAME, _sourceName);
            global::w.EtcFunction.SetRegistrySetting(regpath, ac.REG_NAME_COLOR, _color);
        }

        private FormPrintPreview _m_frmpreview;

        /// <summary>
        /// The setter moves the Shown handler from the old preview form to the new one. Assigning
        /// null just detaches it, so no handler is left on a discarded form.
        /// </summary>
        private FormPrintPreview m_frmpreview {
            get {
                return _m_frmpreview;
            }

            set {
                System.EventHandler obj = m_frmpreview_Shown;
                if (_m_frmpreview != null) {
                    _m_frmpreview.Shown -= obj;
                }

                _m_frmpreview = value;
                if (_m_frmpreview != null) {
                    _m_frmpreview.Shown += obj;
                }
            }
        }

        /// <summary>余白を取得</summary>
        internal Margins GetMargin(PrintDocument Doc, C1Report report, bool inverse, double dblTopMin, double dblBottomMin) {
            // The report width is in twips and divided by 56.7 to give millimetres. PrintableArea
            // is in hundredths of an inch and multiplied by 0.254 to give millimetres. The
            // finished Margins are divided back by 0.254. Every returned value has a right margin
            // of 0.
            var margin = new Margins();
            if ((!inverse)) {
                try {
                    var dblWidth = report.Layout.Width / 56.7; // mm
                    RectangleF rect = Doc.DefaultPageSettings.PrintableArea;
                    var rectm = new RectangleF((float)(rect.X * 0.254), (float)(rect.Y * 0.254), (float)(rect.Width * 0.254), (float)(rect.Height * 0.254));
                    // Half the spare width is added to the printable left edge to centre the
                    // report. Example: a report of 11340 twips is 200 mm and a printable width of
                    // 800 is 203.2 mm, so dblX is 1.6. With rect.X at 25 (6.35 mm), the left
                    // margin is 7.95 mm, and Round(31.3) gives 31.
                    double dblX = (rectm.Width - dblWidth) / 2;
                    // A report wider than the printable area gets no extra offset, only the
                    // printable left edge.
                    if ((dblX < 0)) {
                        dblX = 0;
                    }
                    var dblMarginX = rectm.X + dblX;
                    double dblMarginY = rectm.Y;
                    // The top margin is the printable top edge, raised to dblTopMin if it is
                    // smaller.
                    if ((dblMarginY < dblTopMin)) {
                        dblMarginY = dblTopMin;
                    }
                    // The bottom margin is whatever part of a 297 mm length lies below the
                    // printable area. It is clamped to 0 and then raised to dblBottomMin.
                    double dblMarginBottom = 297 - rectm.Y - rectm.Height;
                    if ((dblMarginBottom < 0)) {
                        dblMarginBottom = 0;
                    }
                    if ((dblMarginBottom < dblBottomMin)) {
                        dblMarginBottom = dblBottomMin;
                    }
                    // checked makes an out-of-range conversion to int throw OverflowException,
                    // which the catch below turns into the fallback margins.
                    margin = checked(new Margins((int)System.Math.Round(dblMarginX / 0.254), 0, (int)System.Math.Round(dblMarginY / 0.254), (int)System.Math.Round(dblMarginBottom / 0.254)));
                } catch (Exception ex) {
                    // Any failure, including a null Doc or report, shows a warning with the
                    // exception message. The method then returns the fixed margins 20, 0, 20, 31
                    // instead of passing the exception on.
                    MessageBox.Show((string)kk.auzx() + ex.Message, (string)kk.auzy(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                    margin = new Margins(20, 0, 20, 31);
                }
            } else {
                // 反転
                try {
                    var dblWidth = report.Layout.Width / 56.7; // mm
                    RectangleF rect = Doc.DefaultPageSettings.PrintableArea;
                    var rectm = new RectangleF((float)(rect.X * 0.254), (float)(rect.Y * 0.254), (float)(rect.Width * 0.254), (float)(rect.Height * 0.254));
                    // If the printable area is reported as taller than wide while the printer's
                    // default page settings say landscape, X and Y and width and height are
                    // swapped, so the measurements follow the rotated page.
                    if (rect.Width < rect.Height && Doc.PrinterSettings.DefaultPageSettings.Landscape) {
                        rectm = new RectangleF((float)(rect.Y * 0.254), (float)(rect.X * 0.254), (float)(rect.Height * 0.254), (float)(rect.Width * 0.254));
                    }
                    double dblX = (rectm.Width - dblWidth) / 2;
                    if ((dblX < 0)) {
                        dblX = 0;
                    }
                    var dblMarginX = rectm.X + dblX;
                    double dblMarginY = rectm.Y;
                    if ((dblMarginY < dblTopMin)) {
                        dblMarginY = dblTopMin;
                    }
                    // In the inverse case the bottom margin is measured from 210 mm. For the
                    // swapped area it is measured from 297 mm minus the right edge of the rotated
                    // printable area.
                    double dblMarginBottom = 210 - rectm.Y - rectm.Height;
                    if (rect.Width < rect.Height && Doc.PrinterSettings.DefaultPageSettings.Landscape) {
                        dblMarginBottom = 297 - rectm.X - rectm.Width;
                    }
                    if ((dblMarginBottom < 0)) {
                        dblMarginBottom = 0;
                    }
                    if ((dblMarginBottom < dblBottomMin)) {
                        dblMarginBottom = dblBottomMin;
                    }
                    margin = checked(new Margins((int)System.Math.Round(dblMarginX / 0.254), 0, (int)System.Math.Round(dblMarginY / 0.254), (int)System.Math.Round(dblMarginBottom / 0.254)));
                } catch (Exception ex) {
                    MessageBox.Show((string)kk.auzx() + ex.Message, (string)kk.auzy(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                    // The inverse fallback uses a bottom margin of 20 instead of 31.
                    margin = new Margins(20, 0, 20, 20);
                }
            }
            return margin;
        }

    }
}
