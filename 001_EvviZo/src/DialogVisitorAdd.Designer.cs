using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.ComponentModel;
using System.Data;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace EvviZo
{
	[global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
	public partial class DialogVisitorAdd : Form
	{
		[DebuggerNonUserCode()]
		protected override void Dispose(bool disposing)
		{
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

		public DialogVisitorAdd(DataTable dt)
		{
			this.KeyDown += new KeyEventHandler(DialogVisitorAdd_KeyDown);
			this.Load += new EventHandler(DialogVisitorAdd_Load);
			this.Shown += new EventHandler(DialogVisitorAdd_Shown);

			//This call is required by the designer.
			InitializeComponent();

			//Add any initialization after the InitializeComponent() call
			fs_VisitorsDt = dt;
		}

		[DebuggerNonUserCode()]
		private void HideOnClose(object obj, EventArgs ev)
		{
			this.Visible = false;
		}
	}

	public partial class DialogVisitorAdd
	{
		/// <summary>
		/// Required designer variable.
		/// </summary>
		private IContainer components = null;

		internal virtual Button btn_search {
			[DebuggerNonUserCode()]
			 get {
				return _btn_search;
			}
			[MethodImpl(MethodImplOptions.Synchronized), DebuggerNonUserCode()]
			 set {
				var handler = new EventHandler(btn_search_Click);
				if (_btn_search != null)
					_btn_search.Click -= handler;
				_btn_search = value;
				if (_btn_search != null)
					_btn_search.Click += handler;
			}
		}

		private Button _btn_search;

		internal virtual Button btn_cust_pet {
			[DebuggerNonUserCode()]
			 get {
				return _btn_cust_pet;
			}
			[MethodImpl(MethodImplOptions.Synchronized), DebuggerNonUserCode()]
			 set {
				var handler = new EventHandler(btn_cust_pet_Click);
				if (_btn_cust_pet != null)
					_btn_cust_pet.Click -= handler;
				_btn_cust_pet = value;
				if (_btn_cust_pet != null)
					_btn_cust_pet.Click += handler;
			}
		}

		private Button _btn_cust_pet;

		internal virtual Button btn_pet {
			[DebuggerNonUserCode()]
			 get {
				return _btn_pet;
			}
			[MethodImpl(MethodImplOptions.Synchronized), DebuggerNonUserCode()]
			 set {
				var handler = new EventHandler(btn_pet_Click);
				if (_btn_pet != null)
					_btn_pet.Click -= handler;
				_btn_pet = value;
				if (_btn_pet != null)
					_btn_pet.Click += handler;
			}
		}

		private Button _btn_pet;

		internal virtual C1.Win.C1FlexGrid.C1FlexGrid c1fg_reserve {
			[DebuggerNonUserCode()]
			 get {
				return _c1fg_reserve;
			}
			[MethodImpl(MethodImplOptions.Synchronized), DebuggerNonUserCode()]
			 set {
				var handler = new PaintEventHandler(c1fg_reserve_Paint);
				if (_c1fg_reserve != null)
					_c1fg_reserve.Paint -= handler;
				_c1fg_reserve = value;
				if (_c1fg_reserve != null)
					_c1fg_reserve.Paint += handler;
			}
		}

		private C1.Win.C1FlexGrid.C1FlexGrid _c1fg_reserve;

		internal virtual Button btn_reserve {
			[DebuggerNonUserCode()]
			 get {
				return _btn_reserve;
			}
			[MethodImpl(MethodImplOptions.Synchronized), DebuggerNonUserCode()]
			 set {
				var handler = new EventHandler(btn_reserve_Click);
				if (_btn_reserve != null)
					_btn_reserve.Click -= handler;
				_btn_reserve = value;
				if (_btn_reserve != null)
					_btn_reserve.Click += handler;
			}
		}

		private Button _btn_reserve;

		internal virtual Button btn_dummy {
			[DebuggerNonUserCode()]
			 get {
				return _btn_dummy;
			}
			[MethodImpl(MethodImplOptions.Synchronized), DebuggerNonUserCode()]
			 set {
				_btn_dummy = value;
			}
		}

		private Button _btn_dummy;

		internal virtual Button btn_cancel {
			[DebuggerNonUserCode()]
			 get {
				return _btn_cancel;
			}
			[MethodImpl(MethodImplOptions.Synchronized), DebuggerNonUserCode()]
			 set {
				var handler = new EventHandler(btn_cancel_Click);
				if (_btn_cancel != null)
					_btn_cancel.Click -= handler;
				_btn_cancel = value;
				if (_btn_cancel != null)
					_btn_cancel.Click += handler;
			}
		}

		private Button _btn_cancel;

		internal virtual TextBox tbx_cust_no {
			[DebuggerNonUserCode()]
			 get {
				return _tbx_cust_no;
			}
			[MethodImpl(MethodImplOptions.Synchronized), DebuggerNonUserCode()]
			 set {
				var textChangedHandler = new EventHandler(tbx_cust_no_TextChanged);
				var keyPressHandler = new KeyPressEventHandler(tbx_cust_no_KeyPress);
				var keyDownHandler = new KeyEventHandler(tbx_cust_no_KeyDown);
				if (_tbx_cust_no != null) {
					_tbx_cust_no.TextChanged -= textChangedHandler;
					_tbx_cust_no.KeyPress -= keyPressHandler;
					_tbx_cust_no.KeyDown -= keyDownHandler;
				}
				_tbx_cust_no = value;
				if (_tbx_cust_no != null) {
					_tbx_cust_no.TextChanged += textChangedHandler;
					_tbx_cust_no.KeyPress += keyPressHandler;
					_tbx_cust_no.KeyDown += keyDownHandler;
				}
			}
		}

		private TextBox _tbx_cust_no;

		internal virtual C1.Win.C1FlexGrid.C1FlexGrid c1fg_petlist {
			[DebuggerNonUserCode()]
			 get {
				return _c1fg_petlist;
			}
			[MethodImpl(MethodImplOptions.Synchronized), DebuggerNonUserCode()]
			 set {
				var keyDownHandler = new KeyEventHandler(c1fg_petlist_KeyDown);
				var mouseClickHandler = new MouseEventHandler(c1fg_petlist_MouseClick);
				var beforeDoubleClickHandler = new C1.Win.C1FlexGrid.BeforeMouseDownEventHandler(c1fg_petlist_BeforeDoubleClick);
				var cellChangedHandler = new C1.Win.C1FlexGrid.RowColEventHandler(c1fg_petlist_CellChanged);
				if (_c1fg_petlist != null) {
					_c1fg_petlist.KeyDown -= keyDownHandler;
					_c1fg_petlist.MouseClick -= mouseClickHandler;
					_c1fg_petlist.BeforeDoubleClick -= beforeDoubleClickHandler;
					_c1fg_petlist.CellChanged -= cellChangedHandler;
				}
				_c1fg_petlist = value;
				if (_c1fg_petlist != null) {
					_c1fg_petlist.KeyDown += keyDownHandler;
					_c1fg_petlist.MouseClick += mouseClickHandler;
					_c1fg_petlist.BeforeDoubleClick += beforeDoubleClickHandler;
					_c1fg_petlist.CellChanged += cellChangedHandler;
				}
			}
		}

		private C1.Win.C1FlexGrid.C1FlexGrid _c1fg_petlist;

		internal virtual Label Label2 {
			[DebuggerNonUserCode()]
			 get {
				return _Label2;
			}
			[MethodImpl(MethodImplOptions.Synchronized), DebuggerNonUserCode()]
			 set {
				_Label2 = value;
			}
		}

		private Label _Label2;

		internal virtual Label Label3 {
			[DebuggerNonUserCode()]
			 get {
				return _Label3;
			}
			[MethodImpl(MethodImplOptions.Synchronized), DebuggerNonUserCode()]
			 set {
				_Label3 = value;
			}
		}

		private Label _Label3;

		internal virtual Label lbl_cust_name_by_cust_no {
			[DebuggerNonUserCode()]
			 get {
				return _lbl_cust_name_by_cust_no;
			}
			[MethodImpl(MethodImplOptions.Synchronized), DebuggerNonUserCode()]
			 set {
				_lbl_cust_name_by_cust_no = value;
			}
		}

		private Label _lbl_cust_name_by_cust_no;

		internal virtual GroupBox GroupBox1 {
			[DebuggerNonUserCode()]
			 get {
				return _GroupBox1;
			}
			[MethodImpl(MethodImplOptions.Synchronized), DebuggerNonUserCode()]
			 set {
				_GroupBox1 = value;
			}
		}

		private GroupBox _GroupBox1;

		internal virtual GroupBox GroupBox2 {
			[DebuggerNonUserCode()]
			 get {
				return _GroupBox2;
			}
			[MethodImpl(MethodImplOptions.Synchronized), DebuggerNonUserCode()]
			 set {
				_GroupBox2 = value;
			}
		}

		private GroupBox _GroupBox2;

		internal virtual Label Label1 {
			[DebuggerNonUserCode()]
			 get {
				return _Label1;
			}
			[MethodImpl(MethodImplOptions.Synchronized), DebuggerNonUserCode()]
			 set {
				_Label1 = value;
			}
		}

		private Label _Label1;

		internal virtual Label Label4 {
			[DebuggerNonUserCode()]
			 get {
				return _Label4;
			}
			[MethodImpl(MethodImplOptions.Synchronized), DebuggerNonUserCode()]
			 set {
				_Label4 = value;
			}
		}

		private Label _Label4;

		internal virtual Label Label5 {
			[DebuggerNonUserCode()]
			 get {
				return _Label5;
			}
			[MethodImpl(MethodImplOptions.Synchronized), DebuggerNonUserCode()]
			 set {
				_Label5 = value;
			}
		}

		private Label _Label5;

		internal virtual Label Label6 {
			[DebuggerNonUserCode()]
			 get {
				return _Label6;
			}
			[MethodImpl(MethodImplOptions.Synchronized), DebuggerNonUserCode()]
			 set {
				_Label6 = value;
			}
		}

		private Label _Label6;

		internal virtual GroupBox GroupBox3 {
			[DebuggerNonUserCode()]
			 get {
				return _GroupBox3;
			}
			[MethodImpl(MethodImplOptions.Synchronized), DebuggerNonUserCode()]
			 set {
				_GroupBox3 = value;
			}
		}

		private GroupBox _GroupBox3;

		internal virtual Button btn_reception_karte {
			[DebuggerNonUserCode()]
			 get {
				return _btn_reception_karte;
			}
			[MethodImpl(MethodImplOptions.Synchronized), DebuggerNonUserCode()]
			 set {
				var handler = new EventHandler(btn_reception_karte_Click);
				if (_btn_reception_karte != null)
					_btn_reception_karte.Click -= handler;
				_btn_reception_karte = value;
				if (_btn_reception_karte != null)
					_btn_reception_karte.Click += handler;
			}
		}

		private Button _btn_reception_karte;

		internal virtual Label Label7 {
			[DebuggerNonUserCode()]
			 get {
				return _Label7;
			}
			[MethodImpl(MethodImplOptions.Synchronized), DebuggerNonUserCode()]
			 set {
				_Label7 = value;
			}
		}

		private Label _Label7;

		internal virtual TextBox tbx_karte_no {
			[DebuggerNonUserCode()]
			 get {
				return _tbx_karte_no;
			}
			[MethodImpl(MethodImplOptions.Synchronized), DebuggerNonUserCode()]
			 set {
				var keyDownHandler = new KeyEventHandler(tbx_karte_no_KeyDown);
				var textChangedHandler = new EventHandler(tbx_karte_no_TextChanged);
				if (_tbx_karte_no != null) {
					_tbx_karte_no.KeyDown -= keyDownHandler;
					_tbx_karte_no.TextChanged -= textChangedHandler;
				}
				_tbx_karte_no = value;
				if (_tbx_karte_no != null) {
					_tbx_karte_no.KeyDown += keyDownHandler;
					_tbx_karte_no.TextChanged += textChangedHandler;
				}
			}
		}

		private TextBox _tbx_karte_no;

		internal virtual Label lbl_pet_name {
			[DebuggerNonUserCode()]
			 get {
				return _lbl_pet_name;
			}
			[MethodImpl(MethodImplOptions.Synchronized), DebuggerNonUserCode()]
			 set {
				_lbl_pet_name = value;
			}
		}

		private Label _lbl_pet_name;

		internal virtual Label lbl_cust_name_by_karte_no {
			[DebuggerNonUserCode()]
			 get {
				return _lbl_cust_name_by_karte_no;
			}
			[MethodImpl(MethodImplOptions.Synchronized), DebuggerNonUserCode()]
			 set {
				_lbl_cust_name_by_karte_no = value;
			}
		}

		private Label _lbl_cust_name_by_karte_no;

		internal virtual Label Label9 {
			[DebuggerNonUserCode()]
			 get {
				return _Label9;
			}
			[MethodImpl(MethodImplOptions.Synchronized), DebuggerNonUserCode()]
			 set {
				_Label9 = value;
			}
		}

		private Label _Label9;

		internal virtual Label Label8 {
			[DebuggerNonUserCode()]
			 get {
				return _Label8;
			}
			[MethodImpl(MethodImplOptions.Synchronized), DebuggerNonUserCode()]
			 set {
				_Label8 = value;
			}
		}

		private Label _Label8;

		internal virtual Label lbl_warn_none_cust_no {
			[DebuggerNonUserCode()]
			 get {
				return _lbl_warn_none_cust_no;
			}
			[MethodImpl(MethodImplOptions.Synchronized), DebuggerNonUserCode()]
			 set {
				_lbl_warn_none_cust_no = value;
			}
		}

		private Label _lbl_warn_none_cust_no;

		internal virtual Label lbl_warn_none_karte_no1 {
			[DebuggerNonUserCode()]
			 get {
				return _lbl_warn_none_karte_no1;
			}
			[MethodImpl(MethodImplOptions.Synchronized), DebuggerNonUserCode()]
			 set {
				_lbl_warn_none_karte_no1 = value;
			}
		}

		private Label _lbl_warn_none_karte_no1;

		internal virtual Panel Panel1 {
			[DebuggerNonUserCode()]
			 get {
				return _Panel1;
			}
			[MethodImpl(MethodImplOptions.Synchronized), DebuggerNonUserCode()]
			 set {
				_Panel1 = value;
			}
		}

		private Panel _Panel1;

		internal virtual Label lbl_warn_none_karte_no2 {
			[DebuggerNonUserCode()]
			 get {
				return _lbl_warn_none_karte_no2;
			}
			[MethodImpl(MethodImplOptions.Synchronized), DebuggerNonUserCode()]
			 set {
				_lbl_warn_none_karte_no2 = value;
			}
		}

		private Label _lbl_warn_none_karte_no2;

		internal virtual Button btn_reception_cust_no {
			[DebuggerNonUserCode()]
			 get {
				return _btn_reception_cust_no;
			}
			[MethodImpl(MethodImplOptions.Synchronized), DebuggerNonUserCode()]
			 set {
				var handler = new EventHandler(btn_reception_cust_no_Click);
				if (_btn_reception_cust_no != null)
					_btn_reception_cust_no.Click -= handler;
				_btn_reception_cust_no = value;
				if (_btn_reception_cust_no != null)
					_btn_reception_cust_no.Click += handler;
			}
		}

		private Button _btn_reception_cust_no;

		internal virtual Button btn_chkon_all {
			[DebuggerNonUserCode()]
			 get {
				return _btn_chkon_all;
			}
			[MethodImpl(MethodImplOptions.Synchronized), DebuggerNonUserCode()]
			 set {
				var handler = new EventHandler(btn_chkon_all_Click);
				if (_btn_chkon_all != null)
					_btn_chkon_all.Click -= handler;
				_btn_chkon_all = value;
				if (_btn_chkon_all != null)
					_btn_chkon_all.Click += handler;
			}
		}

		private Button _btn_chkon_all;

		internal virtual Button btn_chkoff_all {
			[DebuggerNonUserCode()]
			 get {
				return _btn_chkoff_all;
			}
			[MethodImpl(MethodImplOptions.Synchronized), DebuggerNonUserCode()]
			 set {
				var handler = new EventHandler(btn_chkoff_all_Click);
				if (_btn_chkoff_all != null)
					_btn_chkoff_all.Click -= handler;
				_btn_chkoff_all = value;
				if (_btn_chkoff_all != null)
					_btn_chkoff_all.Click += handler;
			}
		}

		private Button _btn_chkoff_all;

		internal virtual Button btn_firstvisit_reserve {
			[DebuggerNonUserCode()]
			 get {
				return _btn_firstvisit_reserve;
			}
			[MethodImpl(MethodImplOptions.Synchronized), DebuggerNonUserCode()]
			 set {
				var handler = new EventHandler(btn_firstvisit_reserve_Click);
				if (_btn_firstvisit_reserve != null)
					_btn_firstvisit_reserve.Click -= handler;
				_btn_firstvisit_reserve = value;
				if (_btn_firstvisit_reserve != null)
					_btn_firstvisit_reserve.Click += handler;
			}
		}

		private Button _btn_firstvisit_reserve;

		internal virtual Label Label10 {
			[DebuggerNonUserCode()]
			 get {
				return _Label10;
			}
			[MethodImpl(MethodImplOptions.Synchronized), DebuggerNonUserCode()]
			 set {
				_Label10 = value;
			}
		}

		private Label _Label10;

		internal virtual Panel pnl_firstvisit_reserve {
			[DebuggerNonUserCode()]
			 get {
				return _pnl_firstvisit_reserve;
			}
			[MethodImpl(MethodImplOptions.Synchronized), DebuggerNonUserCode()]
			 set {
				_pnl_firstvisit_reserve = value;
			}
		}

		private Panel _pnl_firstvisit_reserve;
	}
}
