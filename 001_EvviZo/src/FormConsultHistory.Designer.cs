using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using C1.Win.C1Command;
using C1.Win.C1FlexGrid;
namespace EvviZo
{
	public partial class FormConsultHistory : Form
	{
		//Form overrides dispose to clean up the component list.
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

		internal virtual Button btnByoto
		{
			get
			{
				Button button = _btnByoto;
				return button;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = Btn_Clicked;
				Button button = _btnByoto;
				if (button != null)
				{
					button.Click -= value2;
				}
				_btnByoto = value;
				button = _btnByoto;
				if (button != null)
				{
					button.Click += value2;
				}
			}
		}

		internal virtual LabelEx lblStTerm
		{
			get
			{
				LabelEx labelEx = LabelStTerm;
				return labelEx;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				LabelStTerm = value;
			}
		}

		internal virtual LabelEx lblEdTerm
		{
			get
			{
				LabelEx labelEx = LabelEdTerm;
				return labelEx;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = lblTerm_Click;
				LabelEx labelEx = LabelEdTerm;
				if (labelEx != null)
				{
					labelEx.Click -= value2;
				}
				LabelEdTerm = value;
				labelEx = LabelEdTerm;
				if (labelEx != null)
				{
					labelEx.Click += value2;
				}
			}
		}

		internal virtual LabelEx lbltodaysHistory
		{
			get
			{
				LabelEx labelEx = LabeltodaysHistory;
				return labelEx;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				LabeltodaysHistory = value;
			}
		}

		internal virtual LabelEx lblLastTime
		{
			get
			{
				LabelEx labelEx = LabelLastTime;
				return labelEx;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				LabelLastTime = value;
			}
		}

		internal virtual C1DockingTab tab
		{
			get
			{
				C1DockingTab c1DockingTab = m_tab;
				return c1DockingTab;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = tab_SelectedIndexChanged;
				MeasureTabEventHandler value3 = tab_MeasureTab;
				SelectedIndexChangingEventHandler value4 = tab_SelectedIndexChanging;
				C1DockingTab c1DockingTab = m_tab;
				if (c1DockingTab != null)
				{
					c1DockingTab.SelectedIndexChanged -= value2;
					c1DockingTab.MeasureTab -= value3;
					c1DockingTab.SelectedIndexChanging -= value4;
				}
				m_tab = value;
				c1DockingTab = m_tab;
				if (c1DockingTab != null)
				{
					c1DockingTab.SelectedIndexChanged += value2;
					c1DockingTab.MeasureTab += value3;
					c1DockingTab.SelectedIndexChanging += value4;
				}
			}
		}

		internal virtual C1DockingTabPage tabByoto
		{
			get
			{
				C1DockingTabPage c1DockingTabPage = m_tabByoto;
				return c1DockingTabPage;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				m_tabByoto = value;
			}
		}

		internal virtual C1DockingTabPage tabSoap
		{
			get
			{
				C1DockingTabPage c1DockingTabPage = m_tabSoap;
				return c1DockingTabPage;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				m_tabSoap = value;
			}
		}

		internal virtual C1DockingTabPage tabRep
		{
			get
			{
				C1DockingTabPage c1DockingTabPage = m_tabRep;
				return c1DockingTabPage;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				m_tabRep = value;
			}
		}

		internal virtual C1DockingTabPage tabReadListDay
		{
			get
			{
				C1DockingTabPage c1DockingTabPage = m_tabReadListDay;
				return c1DockingTabPage;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				m_tabReadListDay = value;
			}
		}

		internal virtual Panel PanelByoto
		{
			get
			{
				Panel panel = Panel1;
				return panel;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				Panel1 = value;
			}
		}

		internal virtual Label LabelByoto
		{
			get
			{
				Label label = _LabelByoto;
				return label;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_LabelByoto = value;
			}
		}

		internal virtual Button ButtonByoto
		{
			get
			{
				Button button = Button1;
				return button;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = Button1_Click;
				Button button = Button1;
				if (button != null)
				{
					button.Click -= value2;
				}
				Button1 = value;
				button = Button1;
				if (button != null)
				{
					button.Click += value2;
				}
			}
		}

		internal virtual Button btnReloadByoto
		{
			get
			{
				Button button = ButtonReloadByoto;
				return button;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = BtnReload_Clicked;
				Button button = ButtonReloadByoto;
				if (button != null)
				{
					button.Click -= value2;
				}
				ButtonReloadByoto = value;
				button = ButtonReloadByoto;
				if (button != null)
				{
					button.Click += value2;
				}
			}
		}

		internal virtual Button btnDetailByoto
		{
			get
			{
				Button button = ButtonDetailByoto;
				return button;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = BtnDetail_Clicked;
				Button button = ButtonDetailByoto;
				if (button != null)
				{
					button.Click -= value2;
				}
				ButtonDetailByoto = value;
				button = ButtonDetailByoto;
				if (button != null)
				{
					button.Click += value2;
				}
			}
		}

		internal virtual Button btnDeleteByoto
		{
			get
			{
				Button button = ButtonDeleteByoto;
				return button;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = ButtonDeleteByoto_Click;
				Button button = ButtonDeleteByoto;
				if (button != null)
				{
					button.Click -= value2;
				}
				ButtonDeleteByoto = value;
				button = ButtonDeleteByoto;
				if (button != null)
				{
					button.Click += value2;
				}
			}
		}

		internal virtual Button btnKarteByoto
		{
			get
			{
				Button button = ButtonKarteByoto;
				return button;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = BtnKarte_Clicked;
				Button button = ButtonKarteByoto;
				if (button != null)
				{
					button.Click -= value2;
				}
				ButtonKarteByoto = value;
				button = ButtonKarteByoto;
				if (button != null)
				{
					button.Click += value2;
				}
			}
		}

		internal virtual Button btnReloadSoap
		{
			get
			{
				Button button = ButtonReloadSoap;
				return button;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = btnReloadSoap_Click;
				Button button = ButtonReloadSoap;
				if (button != null)
				{
					button.Click -= value2;
				}
				ButtonReloadSoap = value;
				button = ButtonReloadSoap;
				if (button != null)
				{
					button.Click += value2;
				}
			}
		}

		internal virtual Button btnDetailSoap
		{
			get
			{
				Button button = ButtonDetailSoap;
				return button;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = ButtonDetailSoap_Click;
				Button button = ButtonDetailSoap;
				if (button != null)
				{
					button.Click -= value2;
				}
				ButtonDetailSoap = value;
				button = ButtonDetailSoap;
				if (button != null)
				{
					button.Click += value2;
				}
			}
		}

		internal virtual Button btnDeleteSoap
		{
			get
			{
				Button button = ButtonDeleteSoap;
				return button;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = DeleteSoapButton_Click;
				Button button = ButtonDeleteSoap;
				if (button != null)
				{
					button.Click -= value2;
				}
				ButtonDeleteSoap = value;
				button = ButtonDeleteSoap;
				if (button != null)
				{
					button.Click += value2;
				}
			}
		}

		internal virtual Button btnKarteSoap
		{
			get
			{
				Button button = ButtonKarteSoap;
				return button;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = ButtonKarteSoap_Click;
				Button button = ButtonKarteSoap;
				if (button != null)
				{
					button.Click -= value2;
				}
				ButtonKarteSoap = value;
				button = ButtonKarteSoap;
				if (button != null)
				{
					button.Click += value2;
				}
			}
		}

		internal virtual Button btnReloadRep
		{
			get
			{
				Button button = ButtonReloadRep;
				return button;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = btnReloadRep_Click;
				Button button = ButtonReloadRep;
				if (button != null)
				{
					button.Click -= value2;
				}
				ButtonReloadRep = value;
				button = ButtonReloadRep;
				if (button != null)
				{
					button.Click += value2;
				}
			}
		}

		internal virtual Button btnDetailRep
		{
			get
			{
				Button button = ButtonDetailRep;
				return button;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = ButtonDetailRep_Click;
				Button button = ButtonDetailRep;
				if (button != null)
				{
					button.Click -= value2;
				}
				ButtonDetailRep = value;
				button = ButtonDetailRep;
				if (button != null)
				{
					button.Click += value2;
				}
			}
		}

		internal virtual Button btnDeleteRep
		{
			get
			{
				Button button = ButtonDeleteRep;
				return button;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = DeleteRepButton_Click;
				Button button = ButtonDeleteRep;
				if (button != null)
				{
					button.Click -= value2;
				}
				ButtonDeleteRep = value;
				button = ButtonDeleteRep;
				if (button != null)
				{
					button.Click += value2;
				}
			}
		}

		internal virtual Panel pnlGrdByoto
		{
			get
			{
				Panel panel = PanelGrdByoto;
				return panel;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				PanelGrdByoto = value;
			}
		}

		internal virtual Label lblNonVisitByoto
		{
			get
			{
				Label label = LabelNonVisitByoto;
				return label;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				LabelNonVisitByoto = value;
			}
		}

		internal virtual C1FlexGrid GrdByoto
		{
			get
			{
				C1FlexGrid c1FlexGrid = m_GrdByoto;
				return c1FlexGrid;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				KeyEventHandler value2 = GrdByoto_KeyUp;
				EventHandler value3 = c1FlexGridByoto_SelChange;
				EventHandler value4 = GridByoto_Clicked;
				MouseEventHandler value5 = Grid_MouseClick;
				C1FlexGrid c1FlexGrid = m_GrdByoto;
				if (c1FlexGrid != null)
				{
					c1FlexGrid.KeyUp -= value2;
					c1FlexGrid.SelChange -= value3;
					c1FlexGrid.Click -= value4;
					c1FlexGrid.MouseClick -= value5;
				}
				m_GrdByoto = value;
				c1FlexGrid = m_GrdByoto;
				if (c1FlexGrid != null)
				{
					c1FlexGrid.KeyUp += value2;
					c1FlexGrid.SelChange += value3;
					c1FlexGrid.Click += value4;
					c1FlexGrid.MouseClick += value5;
				}
			}
		}

		internal virtual Panel pnlGrdSoap
		{
			get
			{
				Panel panel = PanelGrdSoap;
				return panel;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				PanelGrdSoap = value;
			}
		}

		internal virtual Label lblNonVisitSoap
		{
			get
			{
				Label label = LabelNonVisitSoap;
				return label;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				LabelNonVisitSoap = value;
			}
		}

		internal virtual C1FlexGrid GrdSoap
		{
			get
			{
				C1FlexGrid c1FlexGrid = m_GrdSoap;
				return c1FlexGrid;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				OwnerDrawCellEventHandler value2 = GrdSoap_DynamicCell;
				KeyEventHandler value3 = GrdSoap_KeyUp;
				EventHandler value4 = c1FlexGridSoap_SelChange;
				EventHandler value5 = GridSoap_Clicked;
				C1FlexGrid c1FlexGrid = m_GrdSoap;
				if (c1FlexGrid != null)
				{
					c1FlexGrid.OwnerDrawCell -= value2;
					c1FlexGrid.KeyUp -= value3;
					c1FlexGrid.SelChange -= value4;
					c1FlexGrid.Click -= value5;
				}
				m_GrdSoap = value;
				c1FlexGrid = m_GrdSoap;
				if (c1FlexGrid != null)
				{
					c1FlexGrid.OwnerDrawCell += value2;
					c1FlexGrid.KeyUp += value3;
					c1FlexGrid.SelChange += value4;
					c1FlexGrid.Click += value5;
				}
			}
		}

		internal virtual Panel pnlGrdRep
		{
			get
			{
				Panel panel = PanelGrdRep;
				return panel;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				PanelGrdRep = value;
			}
		}

		internal virtual Label lblNonVisitRep
		{
			get
			{
				Label label = LabelNonVisitRep;
				return label;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				LabelNonVisitRep = value;
			}
		}

		internal virtual C1FlexGrid GrdRep
		{
			get
			{
				C1FlexGrid c1FlexGrid = m_GrdRep;
				return c1FlexGrid;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				OwnerDrawCellEventHandler value2 = GrdRep_DynamicCell;
				EventHandler value3 = c1FlexGridRep_SelChange;
				KeyEventHandler value4 = GrdRep_KeyUp;
				RowColEventHandler value5 = GrdRep_CellChanged;
				EventHandler value6 = GridRep_Clicked;
				MouseEventHandler value7 = Grid_MouseClick;
				C1FlexGrid c1FlexGrid = m_GrdRep;
				if (c1FlexGrid != null)
				{
					c1FlexGrid.OwnerDrawCell -= value2;
					c1FlexGrid.SelChange -= value3;
					c1FlexGrid.KeyUp -= value4;
					c1FlexGrid.CellChanged -= value5;
					c1FlexGrid.Click -= value6;
					c1FlexGrid.MouseClick -= value7;
				}
				m_GrdRep = value;
				c1FlexGrid = m_GrdRep;
				if (c1FlexGrid != null)
				{
					c1FlexGrid.OwnerDrawCell += value2;
					c1FlexGrid.SelChange += value3;
					c1FlexGrid.KeyUp += value4;
					c1FlexGrid.CellChanged += value5;
					c1FlexGrid.Click += value6;
					c1FlexGrid.MouseClick += value7;
				}
			}
		}

		internal virtual Panel pnlGrdKI
		{
			get
			{
				Panel panel = PanelGrdKI;
				return panel;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				PanelGrdKI = value;
			}
		}

		internal virtual Label lblNonVisitKI
		{
			get
			{
				Label label = LabelNonVisitKI;
				return label;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				LabelNonVisitKI = value;
			}
		}

		internal virtual C1FlexGrid GrdKI
		{
			get
			{
				C1FlexGrid c1FlexGrid = m_GrdKI;
				return c1FlexGrid;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				KeyEventHandler value2 = GrdKI_KeyUp;
				EventHandler value3 = c1FlexGridKI_SelChange;
				EventHandler value4 = c1FlexGrid_Clicked;
				MouseEventHandler value5 = Grid_MouseClick;
				C1FlexGrid c1FlexGrid = m_GrdKI;
				if (c1FlexGrid != null)
				{
					c1FlexGrid.KeyUp -= value2;
					c1FlexGrid.SelChange -= value3;
					c1FlexGrid.Click -= value4;
					c1FlexGrid.MouseClick -= value5;
				}
				m_GrdKI = value;
				c1FlexGrid = m_GrdKI;
				if (c1FlexGrid != null)
				{
					c1FlexGrid.KeyUp += value2;
					c1FlexGrid.SelChange += value3;
					c1FlexGrid.Click += value4;
					c1FlexGrid.MouseClick += value5;
				}
			}
		}

		internal virtual Panel pnlGrdReadListDay
		{
			get
			{
				Panel panel = PanelGrdReadListDay;
				return panel;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				PanelGrdReadListDay = value;
			}
		}

		internal virtual Label lblNonVisitReadListDay
		{
			get
			{
				Label label = LabelNonVisitReadListDay;
				return label;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				LabelNonVisitReadListDay = value;
			}
		}

		internal virtual Label lblNewestKISetDay
		{
			get
			{
				Label label = LabelNewestKISetDay;
				return label;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				LabelNewestKISetDay = value;
			}
		}

		internal virtual Label lblKloc
		{
			get
			{
				Label label = LabelKloc;
				return label;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				LabelKloc = value;
			}
		}

		internal virtual Label lblKilo
		{
			get
			{
				Label label = LabelKilo;
				return label;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				LabelKilo = value;
			}
		}

		internal virtual Button btnAairy
		{
			get
			{
				Button button = ButtonAairy;
				return button;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = btnAairy_Click;
				Button button = ButtonAairy;
				if (button != null)
				{
					button.Click -= value2;
				}
				ButtonAairy = value;
				button = ButtonAairy;
				if (button != null)
				{
					button.Click += value2;
				}
			}
		}

		internal virtual Button btnKirokuKakunin
		{
			get
			{
				Button button = ButtonKirokuKakunin;
				return button;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = ButtonKirokuKakunin_Click;
				Button button = ButtonKirokuKakunin;
				if (button != null)
				{
					button.Click -= value2;
				}
				ButtonKirokuKakunin = value;
				button = ButtonKirokuKakunin;
				if (button != null)
				{
					button.Click += value2;
				}
			}
		}

		internal virtual Button btnKilo
		{
			get
			{
				Button button = ButtonKilo;
				return button;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = ButtonKilo_Click;
				Button button = ButtonKilo;
				if (button != null)
				{
					button.Click -= value2;
				}
				ButtonKilo = value;
				button = ButtonKilo;
				if (button != null)
				{
					button.Click += value2;
				}
			}
		}

		internal virtual Label lblKagenitaisaku
		{
			get
			{
				Label label = LabelKagenitaisaku;
				return label;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				LabelKagenitaisaku = value;
			}
		}

		internal virtual Label lblWeight
		{
			get
			{
				Label label = LabelWeight;
				return label;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				LabelWeight = value;
			}
		}

		internal virtual Label lblLastWeight
		{
			get
			{
				Label label = LabelLastWeight;
				return label;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				LabelLastWeight = value;
			}
		}

		internal virtual Label lblWeightTotalKG
		{
			get
			{
				Label label = LabelWeightTotalKG;
				return label;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				LabelWeightTotalKG = value;
			}
		}

		internal virtual Label lblWeightTotal
		{
			get
			{
				Label label = LabelWeightTotal;
				return label;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				LabelWeightTotal = value;
			}
		}

		internal virtual Label LabelWeightTotalG
		{
			get
			{
				Label label = _LabelWeightTotalG;
				return label;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_LabelWeightTotalG = value;
			}
		}

		internal virtual Label lblLastWeightTotalKG
		{
			get
			{
				Label label = LabelLastWeightTotalKG;
				return label;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				LabelLastWeightTotalKG = value;
			}
		}

		internal virtual Label lblLastWeightTotal
		{
			get
			{
				Label label = LabelLastWeightTotal;
				return label;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				LabelLastWeightTotal = value;
			}
		}

		internal virtual Button btnKagenitaisaku
		{
			get
			{
				Button button = ButtonKagenitaisaku;
				return button;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = ButtonKagenitaisaku_Click;
				Button button = ButtonKagenitaisaku;
				if (button != null)
				{
					button.Click -= value2;
				}
				ButtonKagenitaisaku = value;
				button = ButtonKagenitaisaku;
				if (button != null)
				{
					button.Click += value2;
				}
			}
		}

		internal virtual Button btnWeightHistory
		{
			get
			{
				Button button = ButtonWeightHistory;
				return button;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = ButtonWeightHistory_Click;
				Button button = ButtonWeightHistory;
				if (button != null)
				{
					button.Click -= value2;
				}
				ButtonWeightHistory = value;
				button = ButtonWeightHistory;
				if (button != null)
				{
					button.Click += value2;
				}
			}
		}

		internal virtual Button btnEnlargement
		{
			get
			{
				Button button = ButtonEnlargement;
				return button;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = ButtonEnlargement_Click;
				Button button = ButtonEnlargement;
				if (button != null)
				{
					button.Click -= value2;
				}
				ButtonEnlargement = value;
				button = ButtonEnlargement;
				if (button != null)
				{
					button.Click += value2;
				}
			}
		}

		internal virtual Panel btnLine1
		{
			get
			{
				Panel panel = ButtonLine1;
				return panel;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				ButtonLine1 = value;
			}
		}

		internal virtual CheckBox CheckBox1
		{
			get
			{
				CheckBox checkBox = _CheckBox1;
				return checkBox;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_CheckBox1 = value;
			}
		}

		internal virtual Label lblDog
		{
			get
			{
				Label label = LabelDog;
				return label;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				LabelDog = value;
			}
		}

		internal virtual Label lblOricon
		{
			get
			{
				Label label = LabelOricon;
				return label;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				LabelOricon = value;
			}
		}

		internal virtual Label lblCat
		{
			get
			{
				Label label = LabelCat;
				return label;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				LabelCat = value;
			}
		}

		internal virtual Label LabeloriconG
		{
			get
			{
				Label label = _LabeloriconG;
				return label;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_LabeloriconG = value;
			}
		}

		internal virtual Label Label20
		{
			get
			{
				Label label = _Label20;
				return label;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label20 = value;
			}
		}

		internal virtual Label Label25
		{
			get
			{
				Label label = _Label25;
				return label;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label25 = value;
			}
		}

		internal virtual Label lblNoImage
		{
			get
			{
				Label label = LabelNoImage;
				return label;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				LabelNoImage = value;
			}
		}

		internal virtual Label lblST
		{
			get
			{
				Label label = LabelST;
				return label;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				LabelST = value;
			}
		}

		internal virtual Label lblTermST
		{
			get
			{
				Label label = LabelTermST;
				return label;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				LabelTermST = value;
			}
		}

		internal virtual Label lblIryohi
		{
			get
			{
				Label label = LabelIryohi;
				return label;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				LabelIryohi = value;
			}
		}
	}
}
