namespace EvviZo
{
	[global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
	public partial class DialogPosConnectionErr : global::System.Windows.Forms.Form
	{

		public DialogPosConnectionErr()
		{
			Load += new System.EventHandler(DialogPosConnectionErr_Load);
			Shown += new System.EventHandler(DialogPosConnectionErr_Shown);
			InitializeComponent();
		}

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
		//Form は Dispose を上書きして、コンポーネントのリストをクリーンアップします。
		//Windows フォーム デザイナで必要です。
		private System.ComponentModel.IContainer components;
		private global::System.Windows.Forms.Panel _Panel1;

		internal virtual global::System.Windows.Forms.Panel Panel1 {
			get { return _Panel1; }
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				_Panel1 = value;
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
		private global::System.Windows.Forms.Button _btn_force_contine;

		internal virtual global::System.Windows.Forms.Button btn_force_contine {
			get { return _btn_force_contine; }
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				System.EventHandler __DelegateCall = new System.EventHandler(btn_force_contine_Click);
				if (_btn_force_contine != null) {
					_btn_force_contine.Click -= __DelegateCall;
				}
				_btn_force_contine = value;
				if (_btn_force_contine != null) {
					_btn_force_contine.Click += __DelegateCall;
				}
			}
		}
		private global::System.Windows.Forms.PictureBox _pbx_icon;

		internal virtual global::System.Windows.Forms.PictureBox pbx_icon {
			get { return _pbx_icon; }
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				_pbx_icon = value;
			}
		}
		private global::System.Windows.Forms.Label _lbl_msg1;

		internal virtual global::System.Windows.Forms.Label lbl_msg1 {
			get { return _lbl_msg1; }
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				_lbl_msg1 = value;
			}
		}
		private global::System.Windows.Forms.Button _btn_dummy;

		internal virtual global::System.Windows.Forms.Button btn_dummy {
			get { return _btn_dummy; }
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				_btn_dummy = value;
			}
		}
		private global::System.Windows.Forms.Label _lbl_msg2;

		internal virtual global::System.Windows.Forms.Label lbl_msg2 {
			get { return _lbl_msg2; }
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				_lbl_msg2 = value;
			}
		}
		private global::System.Windows.Forms.CheckBox _cbx_force_contine;

		internal virtual global::System.Windows.Forms.CheckBox cbx_force_contine {
			get { return _cbx_force_contine; }
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				System.EventHandler __DelegateCall = new System.EventHandler(cbx_force_contine_CheckedChanged);
				if (_cbx_force_contine != null) {
					_cbx_force_contine.CheckedChanged -= __DelegateCall;
				}
				_cbx_force_contine = value;
				if (_cbx_force_contine != null) {
					_cbx_force_contine.CheckedChanged += __DelegateCall;
				}
			}
		}
		private global::System.Windows.Forms.Label _lbl_msg3;

		internal virtual global::System.Windows.Forms.Label lbl_msg3 {
			get { return _lbl_msg3; }
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				_lbl_msg3 = value;
			}
		}

		private void btn_force_contine_Click(object sender, System.EventArgs e)
		{
			DialogResult = System.Windows.Forms.DialogResult.OK;
		}

		private void btn_cancel_Click(object sender, System.EventArgs e)
		{
			DialogResult = System.Windows.Forms.DialogResult.Cancel;
		}
	}
}
