/*
 * Shows a borderless popup of action buttons at a caller-given screen point and reports the chosen
 * one through select_action. A button click stores its SelectAction and closes through
 * CloseDialog, while losing activation closes the form with select_action still None. Constructor
 * flags and the product type decide which buttons are enabled at load, and the background is
 * painted as a vertical gradient.
 */
namespace EvviZo {
	using w;

	using System;
	using System.Drawing;
	using System.Drawing.Drawing2D;
	using System.Windows.Forms;

	using Microsoft.VisualBasic;
	using Microsoft.VisualBasic.CompilerServices;

	/// <summary>
	/// 病院ボタンアクション
	/// </summary>
	public partial class DialogHospActionButton : Form {
		#region 定数・変数

		/// <summary>
		/// ORed into the window class style in CreateParams; other style bits are kept.
		/// </summary>
		private const int CS_NOCLOSE = 131072;

		/// <summary>
		/// 選択アクション
		/// </summary>
		public SelectAction select_action;

		/// <summary>
		/// 病院ID
		/// </summary>
		public int hosp_id;

		/// <summary>
		/// Applied in Load after StartPosition becomes Manual, so the designer's CenterScreen
		/// setting does not override it.
		/// </summary>
		private Point tl_pos;

		private bool disable_conf;

		private bool disable_inf;

		internal ac.ProductType product_type;
		#endregion

		/// <summary>
		/// ウインドウスタイルCS_NOCLOSEを使用
		/// </summary>
		protected override CreateParams CreateParams {
			get {
				CreateParams createParams = base.CreateParams;
				createParams.ClassStyle = (createParams.ClassStyle | EvviZo.DialogHospActionButton.CS_NOCLOSE);
				return createParams;
			}
		}

		internal DialogHospActionButton(Point tlpos, int n_hosp_id, bool disable_conf, bool disable_inf, ac.ProductType lc)
			: base() {
			Shown += new EventHandler(DialogHospActionButton_Shown);
			this.Paint += new PaintEventHandler(this.DialogHospActionButton_Paint);
			Load += new EventHandler(DialogHospActionButton_Load);
			Deactivate += new EventHandler(DialogHospActionButton_Deactivate);
			// Set before anything else so a popup dismissed without a button press reports None.
			this.select_action = SelectAction.None;
			this.InitializeComponent();
			this.tl_pos = tlpos;
			this.hosp_id = n_hosp_id;
			this.disable_conf = disable_conf;
			this.disable_inf = disable_inf;
			this.product_type = lc;
		}

		private void DialogHospActionButton_Load(object sender, EventArgs e) {
			this.StartPosition = FormStartPosition.Manual;
			this.Location = this.tl_pos;
			Label frame = new Label();
			frame.Text = "";
			frame.BackColor = Color.Transparent;
			frame.BorderStyle = BorderStyle.FixedSingle;
			// The form has no border, so a transparent, single-bordered label of the form's size,
			// sent behind the buttons, draws the outline.
			frame.Size = this.Size;
			frame.Location = new Point(0, 0);
			this.Controls.Add(frame);
			frame.SendToBack();
			// disable_inf turns off the visit button and disable_conf the discharge button; the
			// Light product type also disables the account button.
			this.btn_visit.Enabled = !this.disable_inf;
			this.btn_discharge.Enabled = !this.disable_conf;
			if (this.product_type == ac.ProductType.Light) {
				this.btn_account.Enabled = false;
			}
			global::w.EtcFunction.SetAnimation(this, 60);
		}

		private void DialogHospActionButton_Shown(object sender, EventArgs e) {
			// Focus goes to the 0x0 button at (-1,-1) with TabStop off, so no visible button looks
			// focused when the popup opens.
			this.btn_dummy.Focus();
		}

		private void DialogHospActionButton_Deactivate(object sender, EventArgs e) {
			this.Close();
		}

		private void CloseDialog()
		{
			// Unhooking Deactivate first keeps the deactivation caused by closing from calling
			// Close again; select_action is kept.
			Deactivate -= new EventHandler(DialogHospActionButton_Deactivate);
			Close();
		}

		private void DialogHospActionButton_Paint(object sender, PaintEventArgs e) {
			this.FillGradient(e.Graphics, LinearGradientMode.Vertical);
		}

		private void FillGradient(Graphics gr, LinearGradientMode mode) {
			try {
				LinearGradientBrush linearGradientBrush = new LinearGradientBrush(this.ClientRectangle, Color.White, ac.colorB1, mode);
				// Any exception from creating the brush or filling is swallowed so painting goes
				// on.
				gr.FillRectangle(linearGradientBrush, this.ClientRectangle);
			} catch (Exception ex) {
				ProjectData.SetProjectError(ex);
				ProjectData.ClearProjectError();
			}

		}

		private void btn_consulthistory_Click(object sender, EventArgs e) {
			this.select_action = DialogHospActionButton.SelectAction.ConsultHistory;
			this.CloseDialog();
		}

		private void btn_account_Click(object sender, EventArgs e) {
			this.select_action = DialogHospActionButton.SelectAction.Account;
			this.CloseDialog();
		}

		private void btn_visit_Click(object sender, EventArgs e) {
			this.select_action = DialogHospActionButton.SelectAction.Visit;
			this.CloseDialog();
		}

		private void btn_discharge_Click(object sender, EventArgs e) {
			this.select_action = DialogHospActionButton.SelectAction.Discharge;
			this.CloseDialog();
		}

		private void btn_edit_Click(object sender, EventArgs e) {
			this.select_action = DialogHospActionButton.SelectAction.Edit;
			this.CloseDialog();
		}

		/// <summary>
		/// ボタンアクション種別
		/// </summary>
		public enum SelectAction : int {
			/// <summary>
			/// Value 0, the default, meaning no button was chosen.
			/// </summary>
			None,
			ConsultHistory,
			Account,
			Visit,
			Discharge,
			Edit,
		}
	}
}
