using System.Windows.Forms;
using C1.Win.C1FlexGrid;
using C1.C1Excel;
using C1.C1Preview;

namespace EvviZo
{
    public partial class FormCustInfo : System.Windows.Forms.Form
    {
        internal virtual Label Label4Caption
        {
            get
            {
                return _Label4Caption;
            }

            set
            {
                _Label4Caption = value;
            }
        }

        internal virtual LabelEx LabelEx7Caption
        {
            get
            {
                return _LabelEx7Caption;
            }

            set
            {
                _LabelEx7Caption = value;
            }
        }

        internal virtual LabelEx Diagnosis1Label
        {
            get
            {
                return _Diagnosis1Label;
            }

            set
            {
                _Diagnosis1Label = value;
            }
        }

        internal virtual LabelEx LabelEx6Caption
        {
            get
            {
                return _LabelEx6Caption;
            }

            set
            {
                _LabelEx6Caption = value;
            }
        }

        internal virtual LabelEx LabelEx2Caption
        {
            get
            {
                return _LabelEx2Caption;
            }

            set
            {
                _LabelEx2Caption = value;
            }
        }

        internal virtual LabelEx Diagnosis2Label
        {
            get
            {
                return _Diagnosis2Label;
            }

            set
            {
                _Diagnosis2Label = value;
            }
        }

        internal virtual LabelEx LabelEx21Caption
        {
            get
            {
                return _LabelEx21Caption;
            }

            set
            {
                _LabelEx21Caption = value;
            }
        }

        internal virtual LabelEx LabelEx14Caption
        {
            get
            {
                return _LabelEx14Caption;
            }

            set
            {
                _LabelEx14Caption = value;
            }
        }

        internal virtual LabelEx CashierLabel
        {
            get
            {
                return _CashierLabel;
            }

            set
            {
                _CashierLabel = value;
            }
        }

        internal virtual LabelEx ApprovalNoRateLabel
        {
            get
            {
                return _ApprovalNoRateLabel;
            }

            set
            {
                _ApprovalNoRateLabel = value;
            }
        }

        internal virtual PanelEx ExtraPanel2
        {
            get
            {
                return _ExtraPanel2;
            }

            set
            {
                _ExtraPanel2 = value;
            }
        }

        internal virtual Label PaymentInsLabel
        {
            get
            {
                return _PaymentInsLabel;
            }

            set
            {
                _PaymentInsLabel = value;
            }
        }

        internal virtual Label CardCorpLabel
        {
            get
            {
                return _CardCorpLabel;
            }

            set
            {
                _CardCorpLabel = value;
            }
        }

        internal virtual PanelEx ExtraPanel7
        {
            get
            {
                return _ExtraPanel7;
            }

            set
            {
                _ExtraPanel7 = value;
            }
        }

        internal virtual LabelEx CapCardLabel
        {
            get
            {
                return _CapCardLabel;
            }

            set
            {
                _CapCardLabel = value;
            }
        }

        internal virtual Label PaymentCardLabel
        {
            get
            {
                return _PaymentCardLabel;
            }

            set
            {
                _PaymentCardLabel = value;
            }
        }

        internal virtual PanelEx ExtraPanel8
        {
            get
            {
                return _ExtraPanel8;
            }

            set
            {
                _ExtraPanel8 = value;
            }
        }

        internal virtual LabelEx TitleUnpaidLabel
        {
            get
            {
                return _TitleUnpaidLabel;
            }

            set
            {
                _TitleUnpaidLabel = value;
            }
        }

        internal virtual Label PaymentUnpaidLabel
        {
            get
            {
                return _PaymentUnpaidLabel;
            }

            set
            {
                _PaymentUnpaidLabel = value;
            }
        }

        internal virtual PanelEx ExtraPanel6
        {
            get
            {
                return _ExtraPanel6;
            }

            set
            {
                _ExtraPanel6 = value;
            }
        }

        internal virtual LabelEx ExtraLabel8Caption
        {
            get
            {
                return _ExtraLabel8Caption;
            }

            set
            {
                _ExtraLabel8Caption = value;
            }
        }

        internal virtual Label PaymentCashLabel
        {
            get
            {
                return _PaymentCashLabel;
            }

            set
            {
                _PaymentCashLabel = value;
            }
        }

        internal virtual Panel SalesDetailPanel
        {
            get
            {
                return _SalesDetailPanel;
            }

            set
            {
                _SalesDetailPanel = value;
            }
        }

        internal virtual Panel SalesHistoryPanel
        {
            get
            {
                return _SalesHistoryPanel;
            }

            set
            {
                _SalesHistoryPanel = value;
            }
        }

        internal virtual C1.Win.C1Command.C1DockingTab DockingTab
        {
            get
            {
                return _DockingTab;
            }

            set
            {
                if (_DockingTab != null)
                {
                    _DockingTab.SelectedIndexChanging -= DockingTab_SelectedIndexChanging;
                    _DockingTab.SelectedIndexChanged -= DockingTab_SelectedIndexChanged;
                }

                _DockingTab = value;
                if (_DockingTab != null)
                {
                    _DockingTab.SelectedIndexChanging += DockingTab_SelectedIndexChanging;
                    _DockingTab.SelectedIndexChanged += DockingTab_SelectedIndexChanged;
                }
            }
        }

        internal virtual C1.Win.C1Command.C1DockingTabPage DockingTabPage1
        {
            get
            {
                return _DockingTabPage1;
            }

            set
            {
                _DockingTabPage1 = value;
            }
        }

        internal virtual C1.Win.C1Command.C1DockingTabPage DockingTabPage3
        {
            get
            {
                return _DockingTabPage3;
            }

            set
            {
                _DockingTabPage3 = value;
            }
        }

        internal virtual Label TitleLabel
        {
            get
            {
                return _TitleLabel;
            }

            set
            {
                _TitleLabel = value;
            }
        }

        internal virtual Panel MainPanel
        {
            get
            {
                return _MainPanel;
            }

            set
            {
                _MainPanel = value;
            }
        }

        internal virtual Button HospButton
        {
            get
            {
                return _HospButton;
            }

            set
            {
                if (_HospButton != null)
                {
                    _HospButton.Click -= HospButton_Click;
                }

                _HospButton = value;
                if (_HospButton != null)
                {
                    _HospButton.Click += HospButton_Click;
                }
            }
        }

        internal virtual Label Label1Caption
        {
            get
            {
                return _Label1Caption;
            }

            set
            {
                _Label1Caption = value;
            }
        }

        internal virtual Label VisitorStatusLabel
        {
            get
            {
                return _VisitorStatusLabel;
            }

            set
            {
                _VisitorStatusLabel = value;
            }
        }

        internal virtual Label ColorBlock100000Label
        {
            get
            {
                return _ColorBlock100000Label;
            }

            set
            {
                if (_ColorBlock100000Label != null)
                {
                    _ColorBlock100000Label.Paint -= ColorBlockLabel_Paint;
                }

                _ColorBlock100000Label = value;
                if (_ColorBlock100000Label != null)
                {
                    _ColorBlock100000Label.Paint += ColorBlockLabel_Paint;
                }
            }
        }

        internal virtual Label ColorBlock10000Label
        {
            get
            {
                return _ColorBlock10000Label;
            }

            set
            {
                if (_ColorBlock10000Label != null)
                {
                    _ColorBlock10000Label.Paint -= ColorBlockLabel_Paint;
                }

                _ColorBlock10000Label = value;
                if (_ColorBlock10000Label != null)
                {
                    _ColorBlock10000Label.Paint += ColorBlockLabel_Paint;
                }
            }
        }

        internal virtual Label ColorBlock1000Label
        {
            get
            {
                return _ColorBlock1000Label;
            }

            set
            {
                if (_ColorBlock1000Label != null)
                {
                    _ColorBlock1000Label.Paint -= ColorBlockLabel_Paint;
                }

                _ColorBlock1000Label = value;
                if (_ColorBlock1000Label != null)
                {
                    _ColorBlock1000Label.Paint += ColorBlockLabel_Paint;
                }
            }
        }

        internal virtual Label ColorBlock100Label
        {
            get
            {
                return _ColorBlock100Label;
            }

            set
            {
                if (_ColorBlock100Label != null)
                {
                    _ColorBlock100Label.Paint -= ColorBlockLabel_Paint;
                }

                _ColorBlock100Label = value;
                if (_ColorBlock100Label != null)
                {
                    _ColorBlock100Label.Paint += ColorBlockLabel_Paint;
                }
            }
        }

        internal virtual Label ColorBlock10Label
        {
            get
            {
                return _ColorBlock10Label;
            }

            set
            {
                if (_ColorBlock10Label != null)
                {
                    _ColorBlock10Label.Paint -= ColorBlockLabel_Paint;
                }

                _ColorBlock10Label = value;
                if (_ColorBlock10Label != null)
                {
                    _ColorBlock10Label.Paint += ColorBlockLabel_Paint;
                }
            }
        }

        internal virtual Button SearchLeftTabButton
        {
            get
            {
                return _SearchLeftTabButton;
            }

            set
            {
                if (_SearchLeftTabButton != null)
                {
                    _SearchLeftTabButton.MouseMove -= SearchLeftTabButton_MouseMove;
                    _SearchLeftTabButton.MouseLeave -= SearchLeftTabButton_MouseLeave;
                    _SearchLeftTabButton.Click -= SearchLeftTabButton_Click;
                }

                _SearchLeftTabButton = value;
                if (_SearchLeftTabButton != null)
                {
                    _SearchLeftTabButton.MouseMove += SearchLeftTabButton_MouseMove;
                    _SearchLeftTabButton.MouseLeave += SearchLeftTabButton_MouseLeave;
                    _SearchLeftTabButton.Click += SearchLeftTabButton_Click;
                }
            }
        }

        internal virtual GroupBox StatusGroupBox
        {
            get
            {
                return _StatusGroupBox;
            }

            set
            {
                _StatusGroupBox = value;
            }
        }

        internal virtual Label Label2Caption
        {
            get
            {
                return _Label2Caption;
            }

            set
            {
                _Label2Caption = value;
            }
        }

        internal virtual PanelEx StatusPanel
        {
            get
            {
                return _StatusPanel;
            }

            set
            {
                _StatusPanel = value;
            }
        }

        internal virtual PanelEx TabooPanel
        {
            get
            {
                return _TabooPanel;
            }

            set
            {
                _TabooPanel = value;
            }
        }

        internal virtual Label TabooLabel
        {
            get
            {
                return _TabooLabel;
            }

            set
            {
                _TabooLabel = value;
            }
        }

        internal virtual PanelEx ExtraPanel1
        {
            get
            {
                return _ExtraPanel1;
            }

            set
            {
                _ExtraPanel1 = value;
            }
        }

        internal virtual LabelEx ExtraLabel5Caption
        {
            get
            {
                return _ExtraLabel5Caption;
            }

            set
            {
                _ExtraLabel5Caption = value;
            }
        }

        internal virtual Label PaymentTotalLabel
        {
            get
            {
                return _PaymentTotalLabel;
            }

            set
            {
                _PaymentTotalLabel = value;
            }
        }

        internal virtual PanelEx ExtraPanel3
        {
            get
            {
                return _ExtraPanel3;
            }

            set
            {
                _ExtraPanel3 = value;
            }
        }

        internal virtual Label CustCountLabel
        {
            get
            {
                return _CustCountLabel;
            }

            set
            {
                _CustCountLabel = value;
            }
        }

        internal virtual Label PetCountLabel
        {
            get
            {
                return _PetCountLabel;
            }

            set
            {
                _PetCountLabel = value;
            }
        }

        internal virtual Button CarestreamButton
        {
            get
            {
                return _CarestreamButton;
            }

            set
            {
                if (_CarestreamButton != null)
                {
                    _CarestreamButton.Click -= CarestreamButton_Click;
                }

                _CarestreamButton = value;
                if (_CarestreamButton != null)
                {
                    _CarestreamButton.Click += CarestreamButton_Click;
                }
            }
        }

        internal virtual Label NoneAlivePetLabel
        {
            get
            {
                return _NoneAlivePetLabel;
            }

            set
            {
                _NoneAlivePetLabel = value;
            }
        }

        internal virtual Label WarnNoneCustNoLabel
        {
            get
            {
                return _WarnNoneCustNoLabel;
            }

            set
            {
                _WarnNoneCustNoLabel = value;
            }
        }

        internal virtual C1.Win.C1Command.C1DockingTabPage DockingTabPage2
        {
            get
            {
                return _DockingTabPage2;
            }

            set
            {
                _DockingTabPage2 = value;
            }
        }

        internal virtual C1FlexGrid SpecGrid
        {
            get
            {
                return _SpecGrid;
            }

            set
            {
                if (_SpecGrid != null)
                {
                    _SpecGrid.Paint -= SpecGrid_Paint;
                    _SpecGrid.AfterSelChange -= SpecGrid_AfterSelChange;
                }

                _SpecGrid = value;
                if (_SpecGrid != null)
                {
                    _SpecGrid.Paint += SpecGrid_Paint;
                    _SpecGrid.AfterSelChange += SpecGrid_AfterSelChange;
                }
            }
        }

        internal virtual RadioButton SpecAllRadio
        {
            get
            {
                return _SpecAllRadio;
            }

            set
            {
                if (_SpecAllRadio != null)
                {
                    _SpecAllRadio.CheckedChanged -= SpecAllRadio_CheckedChanged;
                }

                _SpecAllRadio = value;
                if (_SpecAllRadio != null)
                {
                    _SpecAllRadio.CheckedChanged += SpecAllRadio_CheckedChanged;
                }
            }
        }

        internal virtual RadioButton SpecPetSelectedRadio
        {
            get
            {
                return _SpecPetSelectedRadio;
            }

            set
            {
                if (_SpecPetSelectedRadio != null)
                {
                    _SpecPetSelectedRadio.CheckedChanged -= SpecPetSelectedRadio_CheckedChanged;
                }

                _SpecPetSelectedRadio = value;
                if (_SpecPetSelectedRadio != null)
                {
                    _SpecPetSelectedRadio.CheckedChanged += SpecPetSelectedRadio_CheckedChanged;
                }
            }
        }

        internal virtual Panel AccountPanel
        {
            get
            {
                return _AccountPanel;
            }

            set
            {
                _AccountPanel = value;
            }
        }

        internal virtual Button CustBottomButton
        {
            get
            {
                return _CustBottomButton;
            }

            set
            {
                if (_CustBottomButton != null)
                {
                    _CustBottomButton.Click -= CustBottomButton_Click;
                }

                _CustBottomButton = value;
                if (_CustBottomButton != null)
                {
                    _CustBottomButton.Click += CustBottomButton_Click;
                }
            }
        }

        internal virtual Button CustNextButton
        {
            get
            {
                return _CustNextButton;
            }

            set
            {
                if (_CustNextButton != null)
                {
                    _CustNextButton.Click -= CustNextButton_Click;
                }

                _CustNextButton = value;
                if (_CustNextButton != null)
                {
                    _CustNextButton.Click += CustNextButton_Click;
                }
            }
        }

        internal virtual Button CustPrevButton
        {
            get
            {
                return _CustPrevButton;
            }

            set
            {
                if (_CustPrevButton != null)
                {
                    _CustPrevButton.Click -= CustPrevButton_Click;
                }

                _CustPrevButton = value;
                if (_CustPrevButton != null)
                {
                    _CustPrevButton.Click += CustPrevButton_Click;
                }
            }
        }

        internal virtual Button CustTopButton
        {
            get
            {
                return _CustTopButton;
            }

            set
            {
                if (_CustTopButton != null)
                {
                    _CustTopButton.Click -= CustTopButton_Click;
                }

                _CustTopButton = value;
                if (_CustTopButton != null)
                {
                    _CustTopButton.Click += CustTopButton_Click;
                }
            }
        }

        internal virtual Label InfoProductAccountLabel
        {
            get
            {
                return _InfoProductAccountLabel;
            }

            set
            {
                _InfoProductAccountLabel = value;
            }
        }

        internal virtual Label InfoProductSalesHistoryLabel
        {
            get
            {
                return _InfoProductSalesHistoryLabel;
            }

            set
            {
                _InfoProductSalesHistoryLabel = value;
            }
        }

        internal virtual Button DmyAccountButton
        {
            get
            {
                return _DmyAccountButton;
            }

            set
            {
                _DmyAccountButton = value;
            }
        }

        internal virtual Button DmySalesHistoryButton
        {
            get
            {
                return _DmySalesHistoryButton;
            }

            set
            {
                _DmySalesHistoryButton = value;
            }
        }

        internal virtual Label TitleTabooLabel
        {
            get
            {
                return _TitleTabooLabel;
            }

            set
            {
                _TitleTabooLabel = value;
            }
        }

        internal virtual Label TabooInfoLabel
        {
            get
            {
                return _TabooInfoLabel;
            }

            set
            {
                _TabooInfoLabel = value;
            }
        }

        internal virtual C1FlexGrid PetListGrid
        {
            get
            {
                return _PetListGrid;
            }

            set
            {
                if (_PetListGrid != null)
                {
                    _PetListGrid.PreviewKeyDown -= PetListGrid_PreviewKeyDown;
                    _PetListGrid.AfterSelChange -= PetListGrid_AfterSelChange;
                    _PetListGrid.BeforeRowColChange -= PetListGrid_BeforeRowColChange;
                    _PetListGrid.SelChange -= PetListGrid_SelChange;
                }

                _PetListGrid = value;
                if (_PetListGrid != null)
                {
                    _PetListGrid.PreviewKeyDown += PetListGrid_PreviewKeyDown;
                    _PetListGrid.AfterSelChange += PetListGrid_AfterSelChange;
                    _PetListGrid.BeforeRowColChange += PetListGrid_BeforeRowColChange;
                    _PetListGrid.SelChange += PetListGrid_SelChange;
                }
            }
        }

        internal virtual Button RewriteCardButton
        {
            get
            {
                return _RewriteCardButton;
            }

            set
            {
                if (_RewriteCardButton != null)
                {
                    _RewriteCardButton.Click -= RewriteCardButton_Click;
                }

                _RewriteCardButton = value;
                if (_RewriteCardButton != null)
                {
                    _RewriteCardButton.Click += RewriteCardButton_Click;
                }
            }
        }

        internal virtual Button PointButton
        {
            get
            {
                return _PointButton;
            }

            set
            {
                if (_PointButton != null)
                {
                    _PointButton.Click -= PointButton_Click;
                }

                _PointButton = value;
                if (_PointButton != null)
                {
                    _PointButton.Click += PointButton_Click;
                }
            }
        }

        internal virtual Label ErrorLabel
        {
            get
            {
                return _ErrorLabel;
            }

            set
            {
                _ErrorLabel = value;
            }
        }

        internal virtual LabelEx ExtraLabel4Caption
        {
            get
            {
                return _ExtraLabel4Caption;
            }

            set
            {
                _ExtraLabel4Caption = value;
            }
        }

        internal virtual Button DummyButton
        {
            get
            {
                return _DummyButton;
            }

            set
            {
                _DummyButton = value;
            }
        }

        internal virtual Button ReprintSpecButton
        {
            get
            {
                return _ReprintSpecButton;
            }

            set
            {
                if (_ReprintSpecButton != null)
                {
                    _ReprintSpecButton.Click -= ReprintSpecButton_Click;
                }

                _ReprintSpecButton = value;
                if (_ReprintSpecButton != null)
                {
                    _ReprintSpecButton.Click += ReprintSpecButton_Click;
                }
            }
        }

        internal virtual LabelEx ExtraLabel10Caption
        {
            get
            {
                return _ExtraLabel10Caption;
            }

            set
            {
                _ExtraLabel10Caption = value;
            }
        }

        internal virtual LabelEx ExtraLabel9Caption
        {
            get
            {
                return _ExtraLabel9Caption;
            }

            set
            {
                _ExtraLabel9Caption = value;
            }
        }

        internal virtual Button EditCashCreditCardButton
        {
            get
            {
                return _EditCashCreditCardButton;
            }

            set
            {
                if (_EditCashCreditCardButton != null)
                {
                    _EditCashCreditCardButton.Click -= EditCashCreditCardButton_Click;
                }

                _EditCashCreditCardButton = value;
                if (_EditCashCreditCardButton != null)
                {
                    _EditCashCreditCardButton.Click += EditCashCreditCardButton_Click;
                }
            }
        }

        internal virtual Label MailLabel
        {
            get
            {
                return _MailLabel;
            }

            set
            {
                if (_MailLabel != null)
                {
                    _MailLabel.Click -= MailLabel_Click;
                }

                _MailLabel = value;
                if (_MailLabel != null)
                {
                    _MailLabel.Click += MailLabel_Click;
                }
            }
        }

        internal virtual LabelEx VacChkNextDateLabel
        {
            get
            {
                return _VacChkNextDateLabel;
            }

            set
            {
                _VacChkNextDateLabel = value;
            }
        }

        internal virtual LabelEx VacChkDateLabel
        {
            get
            {
                return _VacChkDateLabel;
            }

            set
            {
                _VacChkDateLabel = value;
            }
        }

        internal virtual LabelEx VacChkNameLabel
        {
            get
            {
                return _VacChkNameLabel;
            }

            set
            {
                _VacChkNameLabel = value;
            }
        }

        internal virtual LabelEx Vac1NameFrameLabel
        {
            get
            {
                return _Vac1NameFrameLabel;
            }

            set
            {
                _Vac1NameFrameLabel = value;
            }
        }

        internal virtual LabelEx Vac2NameFrameLabel
        {
            get
            {
                return _Vac2NameFrameLabel;
            }

            set
            {
                _Vac2NameFrameLabel = value;
            }
        }

        private Label _Label4Caption;
        private LabelEx _LabelEx7Caption;
        private LabelEx _Diagnosis1Label;
        private LabelEx _LabelEx6Caption;
        private LabelEx _LabelEx2Caption;
        private LabelEx _Diagnosis2Label;
        private LabelEx _LabelEx21Caption;
        private LabelEx _LabelEx14Caption;
        private LabelEx _CashierLabel;
        private LabelEx _ApprovalNoRateLabel;
        private PanelEx _ExtraPanel2;
        private Label _PaymentInsLabel;
        private Label _CardCorpLabel;
        private PanelEx _ExtraPanel7;
        private LabelEx _CapCardLabel;
        private Label _PaymentCardLabel;
        private PanelEx _ExtraPanel8;
        private LabelEx _TitleUnpaidLabel;
        private Label _PaymentUnpaidLabel;
        private PanelEx _ExtraPanel6;
        private LabelEx _ExtraLabel8Caption;
        private Label _PaymentCashLabel;
        private Panel _SalesDetailPanel;
        private Panel _SalesHistoryPanel;
        private C1.Win.C1Command.C1DockingTab _DockingTab;
        private C1.Win.C1Command.C1DockingTabPage _DockingTabPage1;
        private C1.Win.C1Command.C1DockingTabPage _DockingTabPage3;
        private Label _TitleLabel;
        private Panel _MainPanel;
        private Button _HospButton;
        private Label _Label1Caption;
        private Label _VisitorStatusLabel;
        private Label _ColorBlock100000Label;
        private Label _ColorBlock10000Label;
        private Label _ColorBlock1000Label;
        private Label _ColorBlock100Label;
        private Label _ColorBlock10Label;
        private Button _SearchLeftTabButton;
        private GroupBox _StatusGroupBox;
        private Label _Label2Caption;
        private PanelEx _StatusPanel;
        private PanelEx _TabooPanel;
        private Label _TabooLabel;
        private PanelEx _ExtraPanel1;
        private LabelEx _ExtraLabel5Caption;
        private Label _PaymentTotalLabel;
        private PanelEx _ExtraPanel3;
        private Label _CustCountLabel;
        private Label _PetCountLabel;
        private Button _CarestreamButton;
        private Label _NoneAlivePetLabel;
        private Label _WarnNoneCustNoLabel;
        private C1.Win.C1Command.C1DockingTabPage _DockingTabPage2;
        private C1FlexGrid _SpecGrid;
        private RadioButton _SpecAllRadio;
        private RadioButton _SpecPetSelectedRadio;
        private Panel _AccountPanel;
        private Button _CustBottomButton;
        private Button _CustNextButton;
        private Button _CustPrevButton;
        private Button _CustTopButton;
        private Label _InfoProductAccountLabel;
        private Label _InfoProductSalesHistoryLabel;
        private Button _DmyAccountButton;
        private Button _DmySalesHistoryButton;
        private Label _TitleTabooLabel;
        private Label _TabooInfoLabel;
        private C1FlexGrid _PetListGrid;
        private Button _RewriteCardButton;
        private Button _PointButton;
        private Label _ErrorLabel;
        private LabelEx _ExtraLabel4Caption;
        private Button _DummyButton;
        private Button _ReprintSpecButton;
        private LabelEx _ExtraLabel10Caption;
        private LabelEx _ExtraLabel9Caption;
        private Button _EditCashCreditCardButton;
        private Label _MailLabel;
        private LabelEx _VacChkNextDateLabel;
        private LabelEx _VacChkDateLabel;
        private LabelEx _VacChkNameLabel;
        private LabelEx _Vac1NameFrameLabel;
        private LabelEx _Vac2NameFrameLabel;
    }
}
