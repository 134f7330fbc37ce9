using Microsoft.VisualBasic;
using System;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace EvviZo
{
	[global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
	public partial class FormCustInfo : Form
	{
		internal virtual LabelEx InsLimitDateLabelCtrl {
			get { return InsLimitDateLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { InsLimitDateLabel = value; }
		}
		internal virtual LabelEx InsNoLabelCtrl {
			get { return InsNoLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { InsNoLabel = value; }
		}
		internal virtual Label Label64CaptionCtrl {
			get { return Label64Caption; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { Label64Caption = value; }
		}
		internal virtual LabelEx InsNameLabelCtrl {
			get { return InsNameLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { InsNameLabel = value; }
		}
		internal virtual PanelEx PetListPanelCtrl {
			get { return PetListPanel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { PetListPanel = value; }
		}
		internal virtual PanelEx CustDataPanelCtrl {
			get { return CustDataPanel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { CustDataPanel = value; }
		}
		internal virtual PanelEx AddressPanelCtrl {
			get { return AddressPanel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { AddressPanel = value; }
		}
		internal virtual Label Address2LabelCtrl {
			get { return Address2Label; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { Address2Label = value; }
		}
		internal virtual Label Address1LabelCtrl {
			get { return Address1Label; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { Address1Label = value; }
		}
		internal virtual Label PostcodeLabelCtrl {
			get { return PostcodeLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { PostcodeLabel = value; }
		}
		internal virtual PanelEx CustNamePanelCtrl {
			get { return CustNamePanel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { CustNamePanel = value; }
		}
		internal virtual Label CustNameLabelCtrl {
			get { return CustNameLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { CustNameLabel = value; }
		}
		internal virtual Label CustNameKanaLabelCtrl {
			get { return CustNameKanaLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { CustNameKanaLabel = value; }
		}
		internal virtual Label Label81CaptionCtrl {
			get { return Label81Caption; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { Label81Caption = value; }
		}
		internal virtual Label Dm2TitleLabelCtrl {
			get { return Dm2TitleLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { Dm2TitleLabel = value; }
		}
		internal virtual Label Dm1TitleLabelCtrl {
			get { return Dm1TitleLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { Dm1TitleLabel = value; }
		}
		internal virtual Button CustDelMovButtonCtrl {
			get { return CustDelMovButton; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler obj = CustDelMovButton_Click;
				if (CustDelMovButton != null)
				{
					CustDelMovButton.Click -= obj;
				}
				CustDelMovButton = value;
				if (CustDelMovButton != null)
				{
					CustDelMovButton.Click += obj;
				}
			}
		}
		internal virtual Button CustEditButtonCtrl {
			get { return CustEditButton; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler obj = CustEditButton_Click;
				if (CustEditButton != null)
				{
					CustEditButton.Click -= obj;
				}
				CustEditButton = value;
				if (CustEditButton != null)
				{
					CustEditButton.Click += obj;
				}
			}
		}
		internal virtual Button CustNewButtonCtrl {
			get { return CustNewButton; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler obj = CustNewButton_Click;
				if (CustNewButton != null)
				{
					CustNewButton.Click -= obj;
				}
				CustNewButton = value;
				if (CustNewButton != null)
				{
					CustNewButton.Click += obj;
				}
			}
		}
		internal virtual Label Label97CaptionCtrl {
			get { return Label97Caption; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { Label97Caption = value; }
		}
		internal virtual Label Label98CaptionCtrl {
			get { return Label98Caption; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { Label98Caption = value; }
		}
		internal virtual PanelEx CustMemoPanelCtrl {
			get { return CustMemoPanel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { CustMemoPanel = value; }
		}
		internal virtual PanelEx TelPanelCtrl {
			get { return TelPanel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { TelPanel = value; }
		}
		internal virtual Label Tel4LabelCtrl {
			get { return Tel4Label; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { Tel4Label = value; }
		}
		internal virtual Label Tel1LabelCtrl {
			get { return Tel1Label; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { Tel1Label = value; }
		}
		internal virtual Label Tel3LabelCtrl {
			get { return Tel3Label; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { Tel3Label = value; }
		}
		internal virtual Label Tel2LabelCtrl {
			get { return Tel2Label; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { Tel2Label = value; }
		}
		internal virtual LabelEx TypeCustLabelCtrl {
			get { return TypeCustLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { TypeCustLabel = value; }
		}
		internal virtual LabelEx CustDm2LabelCtrl {
			get { return CustDm2Label; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { CustDm2Label = value; }
		}
		internal virtual LabelEx CustDm1LabelCtrl {
			get { return CustDm1Label; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { CustDm1Label = value; }
		}
		internal virtual PanelEx LastVisitPanelCtrl {
			get { return LastVisitPanel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { LastVisitPanel = value; }
		}
		internal virtual Label Label9CaptionCtrl {
			get { return Label9Caption; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { Label9Caption = value; }
		}
		internal virtual Label LastVisitLabelCtrl {
			get { return LastVisitLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { LastVisitLabel = value; }
		}
		internal virtual PanelEx AccrualsPanelCtrl {
			get { return AccrualsPanel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { AccrualsPanel = value; }
		}
		internal virtual Label TotalPointLabelCtrl {
			get { return TotalPointLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { TotalPointLabel = value; }
		}
		internal virtual Label Label12CaptionCtrl {
			get { return Label12Caption; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { Label12Caption = value; }
		}
		internal virtual Label Label13CaptionCtrl {
			get { return Label13Caption; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { Label13Caption = value; }
		}
		internal virtual Label UnpaidLabelCtrl {
			get { return UnpaidLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { UnpaidLabel = value; }
		}
		internal virtual Label DepositLabelCtrl {
			get { return DepositLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { DepositLabel = value; }
		}
		internal virtual Label Label16CaptionCtrl {
			get { return Label16Caption; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { Label16Caption = value; }
		}
		internal virtual LabelEx CustomerNoLabelCtrl {
			get { return CustomerNoLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler obj = CustomerNoLabel_Click;
				if (CustomerNoLabel != null)
				{
					CustomerNoLabel.Click -= obj;
				}
				CustomerNoLabel = value;
				if (CustomerNoLabel != null)
				{
					CustomerNoLabel.Click += obj;
				}
			}
		}
		internal virtual PanelEx UserDate1PanelCtrl {
			get { return UserDate1Panel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { UserDate1Panel = value; }
		}
		internal virtual LabelEx UserDef1DateLabelCtrl {
			get { return UserDef1DateLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { UserDef1DateLabel = value; }
		}
		internal virtual Label UserDef1DateNameLabelCtrl {
			get { return UserDef1DateNameLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { UserDef1DateNameLabel = value; }
		}
		internal virtual LabelEx UserDef1TypeLabelCtrl {
			get { return UserDef1TypeLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { UserDef1TypeLabel = value; }
		}
		internal virtual Label UserDef1TypeNameLabelCtrl {
			get { return UserDef1TypeNameLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { UserDef1TypeNameLabel = value; }
		}
		internal virtual Label MemoCustLabelCtrl {
			get { return MemoCustLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { MemoCustLabel = value; }
		}
		internal virtual CheckBox DispDeadCheckBoxCtrl {
			get { return DispDeadCheckBox; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler obj = DispDeadCheckBox_CheckedChanged;
				if (DispDeadCheckBox != null)
				{
					DispDeadCheckBox.CheckedChanged -= obj;
				}
				DispDeadCheckBox = value;
				if (DispDeadCheckBox != null)
				{
					DispDeadCheckBox.CheckedChanged += obj;
				}
			}
		}
		internal virtual Timer CustRegistTimerCtrl {
			get { return CustRegistTimer; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler obj = CustRegistTimer_Tick;
				if (CustRegistTimer != null)
				{
					CustRegistTimer.Tick -= obj;
				}
				CustRegistTimer = value;
				if (CustRegistTimer != null)
				{
					CustRegistTimer.Tick += obj;
				}
			}
		}
		internal virtual Timer PetAddTimerCtrl {
			get { return PetAddTimer; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler obj = PetAddTimer_Tick;
				if (PetAddTimer != null)
				{
					PetAddTimer.Tick -= obj;
				}
				PetAddTimer = value;
				if (PetAddTimer != null)
				{
					PetAddTimer.Tick += obj;
				}
			}
		}
		internal virtual Button DelFaceImageButtonCtrl {
			get { return DelFaceImageButton; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler obj = DelFaceImageButton_Click;
				if (DelFaceImageButton != null)
				{
					DelFaceImageButton.Click -= obj;
				}
				DelFaceImageButton = value;
				if (DelFaceImageButton != null)
				{
					DelFaceImageButton.Click += obj;
				}
			}
		}
		internal virtual Button FaceImageNextButtonCtrl {
			get { return FaceImageNextButton; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler obj = FaceImageNextButton_Click;
				if (FaceImageNextButton != null)
				{
					FaceImageNextButton.Click -= obj;
				}
				FaceImageNextButton = value;
				if (FaceImageNextButton != null)
				{
					FaceImageNextButton.Click += obj;
				}
			}
		}
		internal virtual Button FaceImagePrevButtonCtrl {
			get { return FaceImagePrevButton; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler obj = FaceImagePrevButton_Click;
				if (FaceImagePrevButton != null)
				{
					FaceImagePrevButton.Click -= obj;
				}
				FaceImagePrevButton = value;
				if (FaceImagePrevButton != null)
				{
					FaceImagePrevButton.Click += obj;
				}
			}
		}
		internal virtual System.Windows.Forms.Panel FaceImagePanelCtrl {
			get { return FaceImagePanel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { FaceImagePanel = value; }
		}
		internal virtual Label ShootDateLabelCtrl {
			get { return ShootDateLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { ShootDateLabel = value; }
		}
		internal virtual Label RegistDateLabelCtrl {
			get { return RegistDateLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { RegistDateLabel = value; }
		}
		internal virtual Button SearchButtonCtrl {
			get { return SearchButton; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler obj = SearchButton_Click;
				if (SearchButton != null)
				{
					SearchButton.Click -= obj;
				}
				SearchButton = value;
				if (SearchButton != null)
				{
					SearchButton.Click += obj;
				}
			}
		}
		internal virtual TextBox SearchTextBoxCtrl {
			get { return SearchTextBox; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler obj = SearchTextBox_TextChanged;
				KeyPressEventHandler obj2 = SearchTextBox_KeyPress;
				EventHandler obj3 = SearchTextBox_Leave;
				EventHandler obj4 = SearchTextBox_Enter;
				EventHandler obj5 = TextBox_Leave;
				EventHandler obj6 = TextBox_Enter;
				if (SearchTextBox != null)
				{
					SearchTextBox.TextChanged -= obj;
					SearchTextBox.KeyPress -= obj2;
					SearchTextBox.Leave -= obj3;
					SearchTextBox.Enter -= obj4;
					SearchTextBox.Leave -= obj5;
					SearchTextBox.Enter -= obj6;
				}
				SearchTextBox = value;
				if (SearchTextBox != null)
				{
					SearchTextBox.TextChanged += obj;
					SearchTextBox.KeyPress += obj2;
					SearchTextBox.Leave += obj3;
					SearchTextBox.Enter += obj4;
					SearchTextBox.Leave += obj5;
					SearchTextBox.Enter += obj6;
				}
			}
		}
		internal virtual TextBox CustomerNoTextBoxCtrl {
			get { return CustomerNoTextBox; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler obj = CustomerNoTextBox_Leave;
				KeyPressEventHandler obj2 = CustomerNoTextBox_KeyPress;
				if (CustomerNoTextBox != null)
				{
					CustomerNoTextBox.Leave -= obj;
					CustomerNoTextBox.KeyPress -= obj2;
				}
				CustomerNoTextBox = value;
				if (CustomerNoTextBox != null)
				{
					CustomerNoTextBox.Leave += obj;
					CustomerNoTextBox.KeyPress += obj2;
				}
			}
		}
		internal virtual Label HospLabelCtrl {
			get { return HospLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { HospLabel = value; }
		}
		internal virtual LabelEx NyoResultLabelCtrl {
			get { return NyoResultLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { NyoResultLabel = value; }
		}
		internal virtual LabelEx NyoDateLabelCtrl {
			get { return NyoDateLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { NyoDateLabel = value; }
		}
		internal virtual LabelEx NyoCapLabelCtrl {
			get { return NyoCapLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { NyoCapLabel = value; }
		}
		internal virtual LabelEx OutorderResultLabelCtrl {
			get { return OutorderResultLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { OutorderResultLabel = value; }
		}
		internal virtual LabelEx OutorderDateLabelCtrl {
			get { return OutorderDateLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { OutorderDateLabel = value; }
		}
		internal virtual LabelEx LabelEx1CaptionCtrl {
			get { return LabelEx1Caption; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { LabelEx1Caption = value; }
		}
		internal virtual Label ConsultDate1LabelCtrl {
			get { return ConsultDate1Label; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { ConsultDate1Label = value; }
		}
		internal virtual Label Attending1LabelCtrl {
			get { return Attending1Label; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { Attending1Label = value; }
		}
		internal virtual Label ConsultDate3LabelCtrl {
			get { return ConsultDate3Label; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { ConsultDate3Label = value; }
		}
		internal virtual Label Attending3LabelCtrl {
			get { return Attending3Label; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { Attending3Label = value; }
		}
		internal virtual Label ConsultDate2LabelCtrl {
			get { return ConsultDate2Label; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { ConsultDate2Label = value; }
		}
		internal virtual Label Attending2LabelCtrl {
			get { return Attending2Label; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { Attending2Label = value; }
		}
		internal virtual Label ConsultMemo3LabelCtrl {
			get { return ConsultMemo3Label; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { ConsultMemo3Label = value; }
		}
		internal virtual Label ConsultMemo1LabelCtrl {
			get { return ConsultMemo1Label; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { ConsultMemo1Label = value; }
		}
		internal virtual Label ConsultMemo2LabelCtrl {
			get { return ConsultMemo2Label; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { ConsultMemo2Label = value; }
		}
		internal virtual Label Anamnesia1LabelCtrl {
			get { return Anamnesia1Label; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { Anamnesia1Label = value; }
		}
		internal virtual Label Anamnesia2LabelCtrl {
			get { return Anamnesia2Label; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { Anamnesia2Label = value; }
		}
		internal virtual Label Anamnesia3LabelCtrl {
			get { return Anamnesia3Label; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { Anamnesia3Label = value; }
		}
		internal virtual LabelEx BenResultLabelCtrl {
			get { return BenResultLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { BenResultLabel = value; }
		}
		internal virtual LabelEx BenDateLabelCtrl {
			get { return BenDateLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { BenDateLabel = value; }
		}
		internal virtual LabelEx BenCapLabelCtrl {
			get { return BenCapLabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { BenCapLabel = value; }
		}
		internal virtual Button ReserveRegisterButtonCtrl {
			get { return ReserveRegisterButton; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler obj = ReserveRegisterButton_Click;
				if (ReserveRegisterButton != null)
				{
					ReserveRegisterButton.Click -= obj;
				}
				ReserveRegisterButton = value;
				if (ReserveRegisterButton != null)
				{
					ReserveRegisterButton.Click += obj;
				}
			}
		}
		internal virtual RadioButton SalesHistoryPetAllRadioCtrl {
			get { return SalesHistoryPetAllRadio; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler obj = SalesHistoryPetAllRadio_CheckedChanged;
				if (SalesHistoryPetAllRadio != null)
				{
					SalesHistoryPetAllRadio.CheckedChanged -= obj;
				}
				SalesHistoryPetAllRadio = value;
				if (SalesHistoryPetAllRadio != null)
				{
					SalesHistoryPetAllRadio.CheckedChanged += obj;
				}
			}
		}
		internal virtual RadioButton SalesHistoryPetSelectedRadioCtrl {
			get { return SalesHistoryPetSelectedRadio; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler obj = SalesHistoryPetSelectedRadio_CheckedChanged;
				if (SalesHistoryPetSelectedRadio != null)
				{
					SalesHistoryPetSelectedRadio.CheckedChanged -= obj;
				}
				SalesHistoryPetSelectedRadio = value;
				if (SalesHistoryPetSelectedRadio != null)
				{
					SalesHistoryPetSelectedRadio.CheckedChanged += obj;
				}
			}
		}
		internal virtual C1.Win.C1FlexGrid.C1FlexGrid SalesDetailGridCtrl {
			get { return SalesDetailGrid; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				C1.Win.C1FlexGrid.OwnerDrawCellEventHandler obj = SalesDetailGrid_OwnerDrawCell;
				if (SalesDetailGrid != null)
				{
					SalesDetailGrid.OwnerDrawCell -= obj;
				}
				SalesDetailGrid = value;
				if (SalesDetailGrid != null)
				{
					SalesDetailGrid.OwnerDrawCell += obj;
				}
			}
		}
		internal virtual C1.Win.C1FlexGrid.C1FlexGrid SalesGridCtrl {
			get { return SalesGrid; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				C1.Win.C1FlexGrid.OwnerDrawCellEventHandler obj = SalesGrid_OwnerDrawCell;
				C1.Win.C1FlexGrid.RangeEventHandler obj2 = SalesGrid_AfterSelChange;
				MouseEventHandler obj3 = SalesGrid_MouseDown;
				if (SalesGrid != null)
				{
					SalesGrid.OwnerDrawCell -= obj;
					SalesGrid.AfterSelChange -= obj2;
					SalesGrid.MouseDown -= obj3;
				}
				SalesGrid = value;
				if (SalesGrid != null)
				{
					SalesGrid.OwnerDrawCell += obj;
					SalesGrid.AfterSelChange += obj2;
					SalesGrid.MouseDown += obj3;
				}
			}
		}
		internal virtual Button CopySpecDetailButtonCtrl {
			get { return CopySpecDetailButton; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler obj = CopySpecDetailButton_Click;
				if (CopySpecDetailButton != null)
				{
					CopySpecDetailButton.Click -= obj;
				}
				CopySpecDetailButton = value;
				if (CopySpecDetailButton != null)
				{
					CopySpecDetailButton.Click += obj;
				}
			}
		}
		internal virtual Label Label5CaptionCtrl {
			get { return Label5Caption; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { Label5Caption = value; }
		}
	}
}
