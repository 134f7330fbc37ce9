namespace EvviZo
{
	[global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
	public partial class DialogPoint : global::System.Windows.Forms.Form
	{

		// Form はコンポーネント一覧に後処理を実行するために dispose をオーバーライドします。
		[global::System.Diagnostics.DebuggerNonUserCode()]
		protected override void Dispose(bool disposing)
		{
			try {
				if (disposing && components != null) {
					components.Dispose();
				}
			} finally {
				base.Dispose(disposing);
			}
		}
		private System.ComponentModel.IContainer components;

		private global::System.Windows.Forms.Button _btn_ok;

		internal virtual global::System.Windows.Forms.Button btn_ok {
			get { return _btn_ok; }
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				System.EventHandler __DelegateCall = new System.EventHandler(btn_ok_Click);
				if (_btn_ok != null) {
					_btn_ok.Click -= __DelegateCall;
				}
				_btn_ok = value;
				if (_btn_ok != null) {
					_btn_ok.Click += __DelegateCall;
				}
			}
		}

		private global::System.Windows.Forms.Button _btn_cancel;

		internal virtual global::System.Windows.Forms.Button btn_cancel {
			get { return _btn_cancel; }
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				System.EventHandler __DelegateCall = new System.EventHandler(this.btn_cancel_Click);
				if (_btn_cancel != null) {
					_btn_cancel.Click -= __DelegateCall;
				}
				_btn_cancel = value;
				if (_btn_cancel != null) {
					_btn_cancel.Click += __DelegateCall;
				}
			}
		}

		private global::System.Windows.Forms.Label _Label1;

		internal virtual global::System.Windows.Forms.Label Label1 {
			get { return _Label1; }
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				_Label1 = value;
			}
		}

		private global::System.Windows.Forms.Label _Label2;

		internal virtual global::System.Windows.Forms.Label Label2 {
			get { return _Label2; }
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				_Label2 = value;
			}
		}

		private global::System.Windows.Forms.Label _Label3;

		internal virtual global::System.Windows.Forms.Label Label3 {
			get { return _Label3; }
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				_Label3 = value;
			}
		}

		private global::System.Windows.Forms.Label _Label4;

		internal virtual global::System.Windows.Forms.Label Label4 {
			get { return _Label4; }
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				_Label4 = value;
			}
		}

		private global::System.Windows.Forms.Label _Label5;

		internal virtual global::System.Windows.Forms.Label Label5 {
			get { return _Label5; }
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				_Label5 = value;
			}
		}

		private global::System.Windows.Forms.Label _Label6;

		internal virtual global::System.Windows.Forms.Label Label6 {
			get { return _Label6; }
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				_Label6 = value;
			}
		}

		private global::System.Windows.Forms.TextBox _tbx_service;

		internal virtual global::System.Windows.Forms.TextBox tbx_service {
			get { return _tbx_service; }
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				System.EventHandler __DelegateCall = new System.EventHandler(tbx_service_Leave);
				System.EventHandler __DelegateCall2 = new System.EventHandler(tbx_service_Enter);
				System.EventHandler __DelegateCall3 = new System.EventHandler(tbx_service_TextChanged);
				System.Windows.Forms.KeyPressEventHandler __DelegateCall4 = new System.Windows.Forms.KeyPressEventHandler(tbx_service_KeyPress);
				if (_tbx_service != null) {
					_tbx_service.Leave -= __DelegateCall;
					_tbx_service.Enter -= __DelegateCall2;
					_tbx_service.TextChanged -= __DelegateCall3;
					_tbx_service.KeyPress -= __DelegateCall4;
				}
				_tbx_service = value;
				if (_tbx_service != null) {
					_tbx_service.Leave += __DelegateCall;
					_tbx_service.Enter += __DelegateCall2;
					_tbx_service.TextChanged += __DelegateCall3;
					_tbx_service.KeyPress += __DelegateCall4;
				}
			}
		}

		private global::System.Windows.Forms.TextBox _tbx_use;

		internal virtual global::System.Windows.Forms.TextBox tbx_use {
			get { return _tbx_use; }
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				System.EventHandler __DelegateCall = new System.EventHandler(tbx_use_Enter);
				System.EventHandler __DelegateCall2 = new System.EventHandler(tbx_use_TextChanged);
				System.Windows.Forms.KeyPressEventHandler __DelegateCall3 = new System.Windows.Forms.KeyPressEventHandler(tbx_use_KeyPress);
				System.EventHandler __DelegateCall4 = new System.EventHandler(tbx_use_Leave);
				if (_tbx_use != null) {
					_tbx_use.Enter -= __DelegateCall;
					_tbx_use.TextChanged -= __DelegateCall2;
					_tbx_use.KeyPress -= __DelegateCall3;
					_tbx_use.Leave -= __DelegateCall4;
				}
				_tbx_use = value;
				if (_tbx_use != null) {
					_tbx_use.Enter += __DelegateCall;
					_tbx_use.TextChanged += __DelegateCall2;
					_tbx_use.KeyPress += __DelegateCall3;
					_tbx_use.Leave += __DelegateCall4;
				}
			}
		}

		private global::System.Windows.Forms.Label _lbl_cur;

		internal virtual global::System.Windows.Forms.Label lbl_cur {
			get { return _lbl_cur; }
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				_lbl_cur = value;
			}
		}

		private global::System.Windows.Forms.Label _lbl_add;

		internal virtual global::System.Windows.Forms.Label lbl_add {
			get { return _lbl_add; }
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				_lbl_add = value;
			}
		}

		private global::System.Windows.Forms.Label _lbl_subtotal;

		internal virtual global::System.Windows.Forms.Label lbl_subtotal {
			get { return _lbl_subtotal; }
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				_lbl_subtotal = value;
			}
		}

		private global::System.Windows.Forms.Label _lbl_total;

		internal virtual global::System.Windows.Forms.Label lbl_total {
			get { return _lbl_total; }
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				_lbl_total = value;
			}
		}

		private global::System.Windows.Forms.Label _Label7;

		internal virtual global::System.Windows.Forms.Label Label7 {
			get { return _Label7; }
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				_Label7 = value;
			}
		}

		private global::System.Windows.Forms.TextBox _tbx_service_back;

		internal virtual global::System.Windows.Forms.TextBox tbx_service_back {
			get { return _tbx_service_back; }
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				System.EventHandler __DelegateCall = new System.EventHandler(tbx_service_back_Enter);
				if (_tbx_service_back != null) {
					_tbx_service_back.Enter -= __DelegateCall;
				}
				_tbx_service_back = value;
				if (_tbx_service_back != null) {
					_tbx_service_back.Enter += __DelegateCall;
				}
			}
		}

		private global::System.Windows.Forms.Label _lbl_service;

		internal virtual global::System.Windows.Forms.Label lbl_service {
			get { return _lbl_service; }
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				_lbl_service = value;
			}
		}

		private global::System.Windows.Forms.TextBox _tbx_use_back;

		internal virtual global::System.Windows.Forms.TextBox tbx_use_back {
			get { return _tbx_use_back; }
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				System.EventHandler __DelegateCall = new System.EventHandler(tbx_use_back_Enter);
				if (_tbx_use_back != null) {
					_tbx_use_back.Enter -= __DelegateCall;
				}
				_tbx_use_back = value;
				if (_tbx_use_back != null) {
					_tbx_use_back.Enter += __DelegateCall;
				}
			}
		}

		private global::System.Windows.Forms.Label _lbl_use;

		internal virtual global::System.Windows.Forms.Label lbl_use {
			get { return _lbl_use; }
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				_lbl_use = value;
			}
		}

		private global::System.Windows.Forms.Label _lbl_warn;

		internal virtual global::System.Windows.Forms.Label lbl_warn {
			get { return _lbl_warn; }
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				_lbl_warn = value;
			}
		}

		private global::System.Windows.Forms.Label _Label8;

		internal virtual global::System.Windows.Forms.Label Label8 {
			get { return _Label8; }
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				_Label8 = value;
			}
		}

		private decimal pt_cur;

		private decimal pt_add;

		internal decimal pt_service;

		internal decimal pt_use;

		private decimal pt_total;

		internal decimal ret_use;

		private bool activated;

		public DialogPoint(decimal pt_cur, decimal pt_add, decimal pt_service, decimal pt_use)
		{
			Activated += new System.EventHandler(DialogPoint_Activated);
			Load += new System.EventHandler(DialogPoint_Load);
			activated = false;
			InitializeComponent();
			this.pt_cur = pt_cur;
			this.pt_add = pt_add;
			this.pt_service = pt_service;
			this.pt_use = pt_use;
		}

		private void DialogPoint_Activated(object sender, System.EventArgs e)
		{
			activated = true;
			CalcPoint();
			UpdateDisplay();
		}

		private void btn_ok_Click(object sender, System.EventArgs e)
		{
			DialogResult = System.Windows.Forms.DialogResult.OK;
			CalcPoint();
			Close();
		}

		private void btn_cancel_Click(object sender, System.EventArgs e)
		{
			DialogResult = System.Windows.Forms.DialogResult.Cancel;
			Close();
		}

		private void tbx_service_KeyPress(object sender, System.Windows.Forms.KeyPressEventArgs e)
		{
			if (e.KeyChar >= '0' && e.KeyChar <= '9') {
				e.Handled = true;
				System.Windows.Forms.TextBox tbx = (System.Windows.Forms.TextBox)sender;
				string head = tbx.Text.Substring(0, tbx.SelectionStart);
				string tail = tbx.Text.Substring(tbx.SelectionStart + tbx.SelectionLength);
				SetPointText(tbx, head + e.KeyChar.ToString() + tail);
			}
		}

		private void tbx_service_TextChanged(object sender, System.EventArgs e)
		{
			if (activated) {
				CalcPoint();
				UpdateDisplay();
			}
		}

		private void SetPointText(System.Windows.Forms.TextBox tbx, string text)
		{
			decimal value;
			if (!decimal.TryParse(text, out value)) {
				value = 0m;
			}
			if (value <= 99999m) {
				if (tbx == tbx_use) {
					pt_use = value;
				} else {
					pt_service = value;
				}
			}
			if (value <= 99999m & !value.ToString((string)AppStrings.PointFormat()).Equals(tbx.Text)) {
				int pos = tbx.SelectionStart;
				tbx.Text = value.ToString((string)AppStrings.PointFormat());
				if (pos > tbx.Text.Length) {
					tbx.SelectionStart = pos;
				} else {
					tbx.SelectionStart = pos + 1;
				}
			}
		}

		private void tbx_use_KeyPress(object sender, System.Windows.Forms.KeyPressEventArgs e)
		{
			if (e.KeyChar >= '0' && e.KeyChar <= '9') {
				e.Handled = true;
				System.Windows.Forms.TextBox tbx = (System.Windows.Forms.TextBox)sender;
				string head = tbx.Text.Substring(0, tbx.SelectionStart);
				string tail = tbx.Text.Substring(tbx.SelectionStart + tbx.SelectionLength);
				SetPointText(tbx, head + e.KeyChar.ToString() + tail);
			}
		}

		private void tbx_use_TextChanged(object sender, System.EventArgs e)
		{
			if (activated) {
				CalcPoint();
				UpdateDisplay();
			}
		}
	}
}
