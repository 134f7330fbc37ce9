using Microsoft.VisualBasic;
using System;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace EvviZo
{
	public partial class FormAccount : Form
	{
		[DebuggerNonUserCode()]
		protected override void Dispose(bool disposing)
		{
			DisposeHelper.Execute(this, disposing);
		}
		
		internal virtual Button btnF5
		{
			get
			{
				return _btnF5;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = this.btnF5_Click;
				if (_btnF5 != null)
				{
					_btnF5.Click -= eventHandler;
				}
				_btnF5 = value;
				if (_btnF5 != null)
				{
					_btnF5.Click += eventHandler;
				}
			}
		}
		
		internal virtual Panel Panel_Title
		{
			get
			{
				return _Panel_Title;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Panel_Title = value;
			}
		}
		
		internal virtual Panel pnlMenu
		{
			get
			{
				return _pnlMenu;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pnlMenu = value;
			}
		}
		
		internal virtual Label lblMessage
		{
			get
			{
				return _lblMessage;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lblMessage = value;
			}
		}
		
		internal virtual Button btnF1
		{
			get
			{
				return _btnF1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = this.btnF1_Click;
				if (_btnF1 != null)
				{
					_btnF1.Click -= eventHandler;
				}
				_btnF1 = value;
				if (_btnF1 != null)
				{
					_btnF1.Click += eventHandler;
				}
			}
		}
		
		internal virtual Button btnF2
		{
			get
			{
				return _btnF2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = this.btnF2_Click;
				if (_btnF2 != null)
				{
					_btnF2.Click -= eventHandler;
				}
				_btnF2 = value;
				if (_btnF2 != null)
				{
					_btnF2.Click += eventHandler;
				}
			}
		}
		
		internal virtual Button btnF3
		{
			get
			{
				return _btnF3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = this.btnF3_Click;
				if (_btnF3 != null)
				{
					_btnF3.Click -= eventHandler;
				}
				_btnF3 = value;
				if (_btnF3 != null)
				{
					_btnF3.Click += eventHandler;
				}
			}
		}
		
		internal virtual Button btnF4
		{
			get
			{
				return _btnF4;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = this.btnF4_Click;
				if (_btnF4 != null)
				{
					_btnF4.Click -= eventHandler;
				}
				_btnF4 = value;
				if (_btnF4 != null)
				{
					_btnF4.Click += eventHandler;
				}
			}
		}
		
		internal virtual Button btnF6
		{
			get
			{
				return _btnF6;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = this.btnF6_Click;
				if (_btnF6 != null)
				{
					_btnF6.Click -= eventHandler;
				}
				_btnF6 = value;
				if (_btnF6 != null)
				{
					_btnF6.Click += eventHandler;
				}
			}
		}
		
		internal virtual Label lblTitle
		{
			get
			{
				return _lblTitle;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lblTitle = value;
			}
		}
		
		internal virtual Label lblVersion
		{
			get
			{
				return _lblVersion;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lblVersion = value;
			}
		}
		
		internal virtual C1.Win.C1FlexGrid.C1FlexGrid Vsp1
		{
			get
			{
				return _Vsp1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				C1.Win.C1FlexGrid.RowColEventHandler rowColEventHandler = this.Vsp1_MouseLeaveCell;
				C1.Win.C1FlexGrid.RowColEventHandler rowColEventHandler2 = this.Vsp1_MouseEnterCell;
				System.Windows.Forms.KeyEventHandler keyEventHandler = this.Vsp1_KeyDown;
				C1.Win.C1FlexGrid.RangeEventHandler rangeEventHandler = this.Vsp1_BeforeSelChange;
				EventHandler eventHandler = this.Vsp1_DoubleClick;
				if (_Vsp1 != null)
				{
					_Vsp1.MouseLeaveCell -= rowColEventHandler;
					_Vsp1.MouseEnterCell -= rowColEventHandler2;
					_Vsp1.KeyDown -= keyEventHandler;
					_Vsp1.BeforeSelChange -= rangeEventHandler;
					_Vsp1.DoubleClick -= eventHandler;
				}
				_Vsp1 = value;
				if (_Vsp1 != null)
				{
					_Vsp1.MouseLeaveCell += rowColEventHandler;
					_Vsp1.MouseEnterCell += rowColEventHandler2;
					_Vsp1.KeyDown += keyEventHandler;
					_Vsp1.BeforeSelChange += rangeEventHandler;
					_Vsp1.DoubleClick += eventHandler;
				}
			}
		}
		
		internal virtual C1.Win.C1FlexGrid.C1FlexGrid Vsp5
		{
			get
			{
				return _Vsp5;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				C1.Win.C1FlexGrid.SortColEventHandler sortColEventHandler = this.Vsp5_BeforeSort;
				C1.Win.C1FlexGrid.RowColEventHandler rowColEventHandler = this.Vsp5_MouseLeaveCell;
				C1.Win.C1FlexGrid.RowColEventHandler rowColEventHandler2 = this.Vsp5_MouseEnterCell;
				C1.Win.C1FlexGrid.BeforeMouseDownEventHandler beforeMouseDownEventHandler = this.Vsp5_BeforeDoubleClick;
				C1.Win.C1FlexGrid.RowColEventHandler rowColEventHandler3 = this.Vsp5_AfterEdit;
				EventHandler eventHandler = this.Vsp5_ChangeEdit;
				C1.Win.C1FlexGrid.RowColEventHandler rowColEventHandler4 = this.Vsp5_StartEdit;
				C1.Win.C1FlexGrid.KeyPressEditEventHandler keyPressEditEventHandler = this.Vsp5_KeyPressEdit;
				C1.Win.C1FlexGrid.KeyEditEventHandler keyEditEventHandler = this.Vsp5_KeyDownEdit;
				C1.Win.C1FlexGrid.DragRowColEventHandler dragRowColEventHandler = this.Vsp5_AfterDragRow;
				C1.Win.C1FlexGrid.OwnerDrawCellEventHandler ownerDrawCellEventHandler = this.Vsp5_OwnerDrawCell;
				System.Windows.Forms.KeyEventHandler keyEventHandler = this.Vsp5_KeyDown;
				C1.Win.C1FlexGrid.BeforeMouseDownEventHandler beforeMouseDownEventHandler2 = this.Vsp5_BeforeMouseDown;
				C1.Win.C1FlexGrid.SortColEventHandler sortColEventHandler2 = this.Vsp5_AfterSort;
				C1.Win.C1FlexGrid.RowColEventHandler rowColEventHandler5 = this.Vsp5_LeaveEdit;
				System.Windows.Forms.MouseEventHandler mouseEventHandler = this.Vsp5_MouseDown;
				EventHandler eventHandler2 = this.Vsp5_DoubleClick;
				if (_Vsp5 != null)
				{
					_Vsp5.BeforeSort -= sortColEventHandler;
					_Vsp5.MouseLeaveCell -= rowColEventHandler;
					_Vsp5.MouseEnterCell -= rowColEventHandler2;
					_Vsp5.BeforeDoubleClick -= beforeMouseDownEventHandler;
					_Vsp5.AfterEdit -= rowColEventHandler3;
					_Vsp5.ChangeEdit -= eventHandler;
					_Vsp5.StartEdit -= rowColEventHandler4;
					_Vsp5.KeyPressEdit -= keyPressEditEventHandler;
					_Vsp5.KeyDownEdit -= keyEditEventHandler;
					_Vsp5.AfterDragRow -= dragRowColEventHandler;
					_Vsp5.OwnerDrawCell -= ownerDrawCellEventHandler;
					_Vsp5.KeyDown -= keyEventHandler;
					_Vsp5.BeforeMouseDown -= beforeMouseDownEventHandler2;
					_Vsp5.AfterSort -= sortColEventHandler2;
					_Vsp5.LeaveEdit -= rowColEventHandler5;
					_Vsp5.MouseDown -= mouseEventHandler;
					_Vsp5.DoubleClick -= eventHandler2;
				}
				_Vsp5 = value;
				if (_Vsp5 != null)
				{
					_Vsp5.BeforeSort += sortColEventHandler;
					_Vsp5.MouseLeaveCell += rowColEventHandler;
					_Vsp5.MouseEnterCell += rowColEventHandler2;
					_Vsp5.BeforeDoubleClick += beforeMouseDownEventHandler;
					_Vsp5.AfterEdit += rowColEventHandler3;
					_Vsp5.ChangeEdit += eventHandler;
					_Vsp5.StartEdit += rowColEventHandler4;
					_Vsp5.KeyPressEdit += keyPressEditEventHandler;
					_Vsp5.KeyDownEdit += keyEditEventHandler;
					_Vsp5.AfterDragRow += dragRowColEventHandler;
					_Vsp5.OwnerDrawCell += ownerDrawCellEventHandler;
					_Vsp5.KeyDown += keyEventHandler;
					_Vsp5.BeforeMouseDown += beforeMouseDownEventHandler2;
					_Vsp5.AfterSort += sortColEventHandler2;
					_Vsp5.LeaveEdit += rowColEventHandler5;
					_Vsp5.MouseDown += mouseEventHandler;
					_Vsp5.DoubleClick += eventHandler2;
				}
			}
		}
		
		internal virtual Panel P1
		{
			get
			{
				return _P1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_P1 = value;
			}
		}
		
		internal virtual Panel Panel1
		{
			get
			{
				return _Panel1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Panel1 = value;
			}
		}
		
		internal virtual Label Label001
		{
			get
			{
				return _Label001;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = this.Label001_TextChanged;
				if (_Label001 != null)
				{
					_Label001.TextChanged -= eventHandler;
				}
				_Label001 = value;
				if (_Label001 != null)
				{
					_Label001.TextChanged += eventHandler;
				}
			}
		}
		
		internal virtual Label Label7
		{
			get
			{
				return _Label7;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label7 = value;
			}
		}
		
		internal virtual Label Label3
		{
			get
			{
				return _Label3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label3 = value;
			}
		}
		
		internal virtual ComboBox cmbPrintStyle
		{
			get
			{
				return _cmbPrintStyle;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = this.cmbPrintStyle_SelectedIndexChanged;
				EventHandler eventHandler2 = this.cmbPrintStyle_Enter;
				if (_cmbPrintStyle != null)
				{
					_cmbPrintStyle.SelectedIndexChanged -= eventHandler;
					_cmbPrintStyle.Enter -= eventHandler2;
				}
				_cmbPrintStyle = value;
				if (_cmbPrintStyle != null)
				{
					_cmbPrintStyle.SelectedIndexChanged += eventHandler;
					_cmbPrintStyle.Enter += eventHandler2;
				}
			}
		}
		
		internal virtual Button btnF8
		{
			get
			{
				return _btnF8;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = this.btnF8_Click;
				if (_btnF8 != null)
				{
					_btnF8.Click -= eventHandler;
				}
				_btnF8 = value;
				if (_btnF8 != null)
				{
					_btnF8.Click += eventHandler;
				}
			}
		}
		
		internal virtual Label Label5
		{
			get
			{
				return _Label5;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label5 = value;
			}
		}
		
		internal virtual Button btnF7
		{
			get
			{
				return _btnF7;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = this.btnF7_Click;
				if (_btnF7 != null)
				{
					_btnF7.Click -= eventHandler;
				}
				_btnF7 = value;
				if (_btnF7 != null)
				{
					_btnF7.Click += eventHandler;
				}
			}
		}
		
		internal virtual GroupBox grpRange
		{
			get
			{
				return _grpRange;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_grpRange = value;
			}
		}
		
		internal virtual GroupBox grpOrder
		{
			get
			{
				return _grpOrder;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_grpOrder = value;
			}
		}
		
		internal virtual RadioButton optRange2
		{
			get
			{
				return _optRange2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = this.optRange2_CheckedChanged;
				if (_optRange2 != null)
				{
					_optRange2.CheckedChanged -= eventHandler;
				}
				_optRange2 = value;
				if (_optRange2 != null)
				{
					_optRange2.CheckedChanged += eventHandler;
				}
			}
		}
		
		internal virtual RadioButton optRange1
		{
			get
			{
				return _optRange1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = this.optRange1_CheckedChanged;
				if (_optRange1 != null)
				{
					_optRange1.CheckedChanged -= eventHandler;
				}
				_optRange1 = value;
				if (_optRange1 != null)
				{
					_optRange1.CheckedChanged += eventHandler;
				}
			}
		}
		
		internal virtual GroupBox grpSort
		{
			get
			{
				return _grpSort;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_grpSort = value;
			}
		}
		
		internal virtual RadioButton optSort2
		{
			get
			{
				return _optSort2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = this.optSort2_CheckedChanged;
				if (_optSort2 != null)
				{
					_optSort2.CheckedChanged -= eventHandler;
				}
				_optSort2 = value;
				if (_optSort2 != null)
				{
					_optSort2.CheckedChanged += eventHandler;
				}
			}
		}
		
		internal virtual RadioButton optSort1
		{
			get
			{
				return _optSort1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = this.optSort1_CheckedChanged;
				if (_optSort1 != null)
				{
					_optSort1.CheckedChanged -= eventHandler;
				}
				_optSort1 = value;
				if (_optSort1 != null)
				{
					_optSort1.CheckedChanged += eventHandler;
				}
			}
		}
		
		internal virtual ComboBox cmbRange
		{
			get
			{
				return _cmbRange;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = this.cmbRange_SelectedIndexChanged;
				if (_cmbRange != null)
				{
					_cmbRange.SelectedIndexChanged -= eventHandler;
				}
				_cmbRange = value;
				if (_cmbRange != null)
				{
					_cmbRange.SelectedIndexChanged += eventHandler;
				}
			}
		}
		
		internal virtual ComboBox cmbSort
		{
			get
			{
				return _cmbSort;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = this.cmbSort_SelectedIndexChanged;
				if (_cmbSort != null)
				{
					_cmbSort.SelectedIndexChanged -= eventHandler;
				}
				_cmbSort = value;
				if (_cmbSort != null)
				{
					_cmbSort.SelectedIndexChanged += eventHandler;
				}
			}
		}
		
		internal virtual GroupBox grpPrintSet
		{
			get
			{
				return _grpPrintSet;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_grpPrintSet = value;
			}
		}
		
		internal virtual Label Label3__2
		{
			get
			{
				return _Label3__2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label3__2 = value;
			}
		}
		
		internal virtual Label Label2
		{
			get
			{
				return _Label2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label2 = value;
			}
		}
		
		internal virtual TextBox txtRange2
		{
			get
			{
				return _txtRange2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = this.txtRange2_Leave;
				EventHandler eventHandler2 = this.txtRange2_Enter;
				if (_txtRange2 != null)
				{
					_txtRange2.Leave -= eventHandler;
					_txtRange2.Enter -= eventHandler2;
				}
				_txtRange2 = value;
				if (_txtRange2 != null)
				{
					_txtRange2.Leave += eventHandler;
					_txtRange2.Enter += eventHandler2;
				}
			}
		}
		
		internal virtual Label Label4
		{
			get
			{
				return _Label4;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label4 = value;
			}
		}
		
		internal virtual Label Label1
		{
			get
			{
				return _Label1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label1 = value;
			}
		}
		
		internal virtual TextBox txtRange1
		{
			get
			{
				return _txtRange1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = this.txtRange1_Leave;
				EventHandler eventHandler2 = this.txtRange1_Enter;
				KeyPressEventHandler keyPressEventHandler = this.txtRange1_KeyPress;
				if (_txtRange1 != null)
				{
					_txtRange1.Leave -= eventHandler;
					_txtRange1.Enter -= eventHandler2;
					_txtRange1.KeyPress -= keyPressEventHandler;
				}
				_txtRange1 = value;
				if (_txtRange1 != null)
				{
					_txtRange1.Leave += eventHandler;
					_txtRange1.Enter += eventHandler2;
					_txtRange1.KeyPress += keyPressEventHandler;
				}
			}
		}
		
		internal virtual Label Label12
		{
			get
			{
				return _Label12;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label12 = value;
			}
		}
		
		internal virtual Label Label244
		{
			get
			{
				return _Label244;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label244 = value;
			}
		}
		
		internal virtual Button btnF9
		{
			get
			{
				return _btnF9;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = this.btnF9_Click;
				if (_btnF9 != null)
				{
					_btnF9.Click -= eventHandler;
				}
				_btnF9 = value;
				if (_btnF9 != null)
				{
					_btnF9.Click += eventHandler;
				}
			}
		}
		
		internal virtual Button btnF12
		{
			get
			{
				return _btnF12;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = this.btnF12_Click;
				if (_btnF12 != null)
				{
					_btnF12.Click -= eventHandler;
				}
				_btnF12 = value;
				if (_btnF12 != null)
				{
					_btnF12.Click += eventHandler;
				}
			}
		}
		
		internal virtual Panel pnlSort
		{
			get
			{
				return _pnlSort;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pnlSort = value;
			}
		}
		
		internal virtual TextBox txtSortOption
		{
			get
			{
				return _txtSortOption;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = this.txtSortOption_TextChanged;
				if (_txtSortOption != null)
				{
					_txtSortOption.TextChanged -= eventHandler;
				}
				_txtSortOption = value;
				if (_txtSortOption != null)
				{
					_txtSortOption.TextChanged += eventHandler;
				}
			}
		}
		
		internal virtual TextBox txtCondOption
		{
			get
			{
				return _txtCondOption;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = this.txtCondOption_TextChanged;
				if (_txtCondOption != null)
				{
					_txtCondOption.TextChanged -= eventHandler;
				}
				_txtCondOption = value;
				if (_txtCondOption != null)
				{
					_txtCondOption.TextChanged += eventHandler;
				}
			}
		}
		
		internal virtual TextBox txtPrintOption
		{
			get
			{
				return _txtPrintOption;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = this.txtPrintOption_TextChanged;
				if (_txtPrintOption != null)
				{
					_txtPrintOption.TextChanged -= eventHandler;
				}
				_txtPrintOption = value;
				if (_txtPrintOption != null)
				{
					_txtPrintOption.TextChanged += eventHandler;
				}
			}
		}
		
		internal virtual Label lblMessage2
		{
			get
			{
				return _lblMessage2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lblMessage2 = value;
			}
		}
		
		internal virtual Label Label6
		{
			get
			{
				return _Label6;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label6 = value;
			}
		}
		
		internal virtual Label Label8
		{
			get
			{
				return _Label8;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label8 = value;
			}
		}
		
		internal virtual Label Label9
		{
			get
			{
				return _Label9;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label9 = value;
			}
		}
		
		internal virtual Label Label18
		{
			get
			{
				return _Label18;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label18 = value;
			}
		}
		
		internal virtual Label Label16
		{
			get
			{
				return _Label16;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label16 = value;
			}
		}
		
		internal virtual Label Label17
		{
			get
			{
				return _Label17;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label17 = value;
			}
		}
		
		internal virtual Label Label14
		{
			get
			{
				return _Label14;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label14 = value;
			}
		}
		
		internal virtual Label Label13
		{
			get
			{
				return _Label13;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label13 = value;
			}
		}
		
		internal virtual Label Label22
		{
			get
			{
				return _Label22;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label22 = value;
			}
		}
		
		internal virtual Panel pnlCondModel
		{
			get
			{
				return _pnlCondModel;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pnlCondModel = value;
			}
		}
		
		internal virtual Label Label10
		{
			get
			{
				return _Label10;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label10 = value;
			}
		}
		
		internal virtual Label Label27
		{
			get
			{
				return _Label27;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label27 = value;
			}
		}
		
		internal virtual Label Label11
		{
			get
			{
				return _Label11;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label11 = value;
			}
		}
	}
}
