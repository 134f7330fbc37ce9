/*
 * A borderless pop-up menu of action buttons for one pet, placed at a point the caller supplies.
 * Load moves the form there, adds a frame, enables or disables buttons from the constructor flags
 * and product type, and hands the form to EtcFunction.SetAnimation. Each action button stores a
 * SelectAction value in select_action and closes through CloseDialog. If the pop-up loses
 * activation first, it closes with select_action still None. Paint fills the background with a
 * vertical gradient from white to colorB1.
 */
namespace EvviZo
{
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
	using System;
	using System.ComponentModel;
	using System.Diagnostics;
	using System.Drawing;
	using System.Drawing.Drawing2D;
	using System.Runtime.CompilerServices;
	using System.Windows.Forms;

	[DesignerGenerated()]
	public class DialogEkarteHospActionButton : Form
    {
		/// <summary>
		/// Container for designer components. It is disposed only when Dispose is called with
		/// disposing true.
		/// </summary>
		private IContainer components;

		[AccessedThroughProperty("btn_edit")]
		private Button _btn_edit;
		[AccessedThroughProperty("btn_discharge")]
		private Button _btn_discharge;
		[AccessedThroughProperty("btn_visit")]
		private Button _btn_visit;
		[AccessedThroughProperty("btn_account")]
		private Button _btn_account;
		[AccessedThroughProperty("btn_consulthistory")]
		private Button _btn_consulthistory;
		[AccessedThroughProperty("btn_dummy")]
		private Button _btn_dummy;
		[AccessedThroughProperty("btn_medical_record")]
		private Button _btn_medical_record;
		/// <summary>
		/// Screen point from the constructor. Load applies it as the form's Location.
		/// </summary>
		private Point start_pos;
		/// <summary>
		/// Internal, so the pet the menu was opened for can be read from outside together with
		/// select_action.
		/// </summary>
		internal int pet_id;
		/// <summary>
		/// When true, the discharge button is disabled at load.
		/// </summary>
		private bool is_out_fac_btn_disp;
		/// <summary>
		/// When true, the visit button is disabled at load.
		/// </summary>
		private bool is_ekarte_disp;
		/// <summary>
		/// A value of Light disables the account button at load.
		/// </summary>
		internal global::w.ac.ProductType product_type;
		/// <summary>
		/// Starts as None and changes only in the button click handlers. None after close means the
		/// menu was dismissed without a choice.
		/// </summary>
		internal SelectAction select_action;

		// Methods
		[DebuggerNonUserCode()]
		protected override void Dispose(bool disposing)
		{
			// Equivalent to checking disposing && components != null, written through a local
			// flag.
			bool flag;
			try
			{
				flag = disposing;
				if (flag ? (this.components != null) : false)
				{
					this.components.Dispose();
				}
			}
			finally
			{
				base.Dispose(disposing);
			}
		}

		/// <summary>
		/// Lays out six visible buttons in one column, with visit and discharge side by side at
		/// half width. It also adds a zero-size btn_dummy at (-1,-1) that is excluded from tab
		/// order. Each control is assigned through its property, which is what attaches the Click
		/// handlers. The designer sets CenterScreen, but Load switches to manual placement.
		/// </summary>
		[DebuggerStepThrough()]
		private void InitializeComponent()
		{
            this.btn_edit = new System.Windows.Forms.Button();
            this.btn_discharge = new System.Windows.Forms.Button();
            this.btn_visit = new System.Windows.Forms.Button();
            this.btn_account = new System.Windows.Forms.Button();
            this.btn_consulthistory = new System.Windows.Forms.Button();
            this.btn_dummy = new System.Windows.Forms.Button();
            this.btn_medical_record = new System.Windows.Forms.Button();
            this.SuspendLayout();
            // 
            // btn_edit
            // 
            this.btn_edit.Location = new System.Drawing.Point(17, 163);
            this.btn_edit.Name = (string)global::g.kk.ygs();
            this.btn_edit.Size = new System.Drawing.Size(100, 25);
            this.btn_edit.TabIndex = 5;
            this.btn_edit.Text = (string)global::g.kk.ayye();
            this.btn_edit.UseVisualStyleBackColor = true;
            // 
            // btn_discharge
            // 
            this.btn_discharge.Location = new System.Drawing.Point(69, 116);
            this.btn_discharge.Name = (string)global::g.kk.axgx();
            this.btn_discharge.Size = new System.Drawing.Size(48, 25);
            this.btn_discharge.TabIndex = 4;
            this.btn_discharge.Text = (string)global::g.kk.agqn();
            this.btn_discharge.UseVisualStyleBackColor = true;
            // 
            // btn_visit
            // 
            this.btn_visit.Location = new System.Drawing.Point(17, 116);
            this.btn_visit.Name = (string)global::g.kk.ataz();
            this.btn_visit.Size = new System.Drawing.Size(48, 25);
            this.btn_visit.TabIndex = 3;
            this.btn_visit.Text = (string)global::g.kk.axgw();
            this.btn_visit.UseVisualStyleBackColor = true;
            // 
            // btn_account
            // 
            this.btn_account.Location = new System.Drawing.Point(17, 87);
            this.btn_account.Name = (string)global::g.kk.amqz();
            this.btn_account.Size = new System.Drawing.Size(100, 25);
            this.btn_account.TabIndex = 2;
            this.btn_account.Text = (string)global::g.kk.afox();
            this.btn_account.UseVisualStyleBackColor = true;
            // 
            // btn_consulthistory
            // 
            this.btn_consulthistory.Location = new System.Drawing.Point(17, 58);
            this.btn_consulthistory.Name = (string)global::g.kk.axgv();
            this.btn_consulthistory.Size = new System.Drawing.Size(100, 25);
            this.btn_consulthistory.TabIndex = 1;
            this.btn_consulthistory.Text = (string)global::g.kk.aode();
            this.btn_consulthistory.UseVisualStyleBackColor = true;
            // 
            // btn_dummy
            // 
            this.btn_dummy.Location = new System.Drawing.Point(-1, -1);
            this.btn_dummy.Name = (string)global::g.kk.afnv();
            this.btn_dummy.Size = new System.Drawing.Size(0, 0);
            this.btn_dummy.TabIndex = 0;
            this.btn_dummy.TabStop = false;
            this.btn_dummy.UseVisualStyleBackColor = true;
            // 
            // btn_medical_record
            // 
            this.btn_medical_record.Location = new System.Drawing.Point(17, 12);
            this.btn_medical_record.Name = (string)global::g.kk.ayyf();
            this.btn_medical_record.Size = new System.Drawing.Size(100, 40);
            this.btn_medical_record.TabIndex = 0;
            this.btn_medical_record.Text = (string)global::g.kk.anks();
            this.btn_medical_record.UseVisualStyleBackColor = true;
            // 
            // DialogEkarteHospActionButton
            // 
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None;
            this.ClientSize = new System.Drawing.Size(135, 200);
            this.Controls.Add(this.btn_medical_record);
            this.Controls.Add(this.btn_dummy);
            this.Controls.Add(this.btn_edit);
            this.Controls.Add(this.btn_discharge);
            this.Controls.Add(this.btn_visit);
            this.Controls.Add(this.btn_account);
            this.Controls.Add(this.btn_consulthistory);
            this.Font = new System.Drawing.Font((string)global::g.kk.xmq(), 8.75F);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None;
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = (string)global::g.kk.ayyg();
            this.ShowInTaskbar = false;
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
            this.ResumeLayout(false);

		}

        internal virtual Button btn_edit
        {
            get
            {
                return this._btn_edit;
            }
            // Detaches the handler from the old button before attaching it to the new one, so
            // Click never fires twice or on a discarded control. The remaining button properties
            // follow the same pattern.
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.btn_edit_Click);
                if (this._btn_edit != null)
                {
                    this._btn_edit.Click -= handler;
                }
                this._btn_edit = value;
                if (this._btn_edit != null)
                {
                    this._btn_edit.Click += handler;
                }
            }
        }

        internal virtual Button btn_discharge
        {
            get
            {
                return this._btn_discharge;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.btn_discharge_Click);
                if (this._btn_discharge != null)
                {
                    this._btn_discharge.Click -= handler;
                }
                this._btn_discharge = value;
                if (this._btn_discharge != null)
                {
                    this._btn_discharge.Click += handler;
                }
            }
        }


        internal virtual Button btn_visit
        {
            get
            {
                return this._btn_visit;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.btn_visit_Click);
                if (this._btn_visit != null)
                {
                    this._btn_visit.Click -= handler;
                }
                this._btn_visit = value;
                if (this._btn_visit != null)
                {
                    this._btn_visit.Click += handler;
                }
            }
        }


        internal virtual Button btn_account
        {
            get
            {
                return this._btn_account;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.btn_account_Click);
                if (this._btn_account != null)
                {
                    this._btn_account.Click -= handler;
                }
                this._btn_account = value;
                if (this._btn_account != null)
                {
                    this._btn_account.Click += handler;
                }
            }
        }


        internal virtual Button btn_consulthistory
        {
            get
            {
                return this._btn_consulthistory;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.btn_consulthistory_Click);
                if (this._btn_consulthistory != null)
                {
                    this._btn_consulthistory.Click -= handler;
                }
                this._btn_consulthistory = value;
                if (this._btn_consulthistory != null)
                {
                    this._btn_consulthistory.Click += handler;
                }
            }
        }


        /// <summary>
        /// This button gets no Click handler. It exists only to hold focus when the menu opens.
        /// </summary>
        internal virtual Button btn_dummy
        {
            get
            {
                return this._btn_dummy;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._btn_dummy = value;
            }
        }


        internal virtual Button btn_medical_record
        {
            get
            {
                return this._btn_medical_record;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(this.btn_medical_record_Click);
                if (this._btn_medical_record != null)
                {
                    this._btn_medical_record.Click -= handler;
                }
                this._btn_medical_record = value;
                if (this._btn_medical_record != null)
                {
                    this._btn_medical_record.Click += handler;
                }
            }
        }

        private static readonly int CS_DROPSHADOW = 0x20000;
        /// <summary>
        /// The shadow class style is requested when the window handle is created.
        /// </summary>
        protected override CreateParams CreateParams
        {
            get
            {
                CreateParams createParams = base.CreateParams;
                createParams.ClassStyle |= CS_DROPSHADOW;
                return createParams;
            }
        }

        /// <summary>
        /// select_action is reset to None before InitializeComponent runs, so a click can only ever
        /// replace None, never an uninitialised value.
        /// </summary>
        internal DialogEkarteHospActionButton(Point pos, int pet_id, bool out_fac_btn_disp, bool ekarte_disp, global::w.ac.ProductType ekarte_product)
        {
            this.Deactivate += new EventHandler(this.DialogEkarteHospActionButton_Deactivate);
            this.Load += new EventHandler(this.DialogEkarteHospActionButton_Load);
            this.Shown += new EventHandler(this.DialogEkarteHospActionButton_Shown);
            this.Paint += new System.Windows.Forms.PaintEventHandler(this.DialogEkarteHospActionButton_Paint);
            this.select_action = SelectAction.None;
            this.InitializeComponent();
            this.start_pos = pos;
            this.pet_id = pet_id;
            this.is_out_fac_btn_disp = out_fac_btn_disp;
            this.is_ekarte_disp = ekarte_disp;
            this.product_type = ekarte_product;
        }

        private void DialogEkarteHospActionButton_Load(object sender, EventArgs e)
        {
            // Switching to Manual before setting Location keeps the form at start_pos instead of
            // the designer's centered placement.
            this.StartPosition = FormStartPosition.Manual;
            this.Location = this.start_pos;
            // A transparent, single-border label the size of the form is sent behind every button
            // and serves as the outline of the borderless window. It is sized once here, so it
            // will not follow later size changes.
            Label label = new Label();
            label.Text = "";
            label.BackColor = Color.Transparent;
            label.BorderStyle = BorderStyle.FixedSingle;
            label.Size = this.Size;
            label.Location = new Point(0, 0);
            this.Controls.Add(label);
            label.SendToBack();
            // Visit is unavailable while is_ekarte_disp is set, and discharge while
            // is_out_fac_btn_disp is set.
            this.btn_visit.Enabled = !this.is_ekarte_disp;
            this.btn_discharge.Enabled = !this.is_out_fac_btn_disp;
            if (this.product_type == global::w.ac.ProductType.Light)
            {
                this.btn_account.Enabled = false;
            }
            global::w.EtcFunction.SetAnimation(this, 60);
        }

        private void DialogEkarteHospActionButton_Shown(object sender, EventArgs e)
        {
            // Focusing the invisible zero-size button keeps every visible button unfocused when
            // the menu appears, so none shows a focus cue or is pressed by Enter.
            this.btn_dummy.Focus();
        }

        private void DialogEkarteHospActionButton_Deactivate(object sender, EventArgs e)
        {
            // This handler only runs while it is still attached, which means before any button
            // click, so select_action is still None here.
            this.Close();
        }

        private void CloseDialog()
        {
            // Unhooking first stops the deactivation that Close triggers from calling Close again.
            this.Deactivate -= new EventHandler(this.DialogEkarteHospActionButton_Deactivate);
            this.Close();
        }

        private void DialogEkarteHospActionButton_Paint(object sender, PaintEventArgs e)
        {
            this.FillGradient(e.Graphics, LinearGradientMode.Vertical);
        }

        /// <summary>
        /// Fills the whole client area with a gradient from white to colorB1 in the given
        /// direction. Any exception from building the brush or filling is recorded and cleared
        /// through ProjectData and otherwise ignored, so a failed paint does not raise.
        /// </summary>
        private void FillGradient(Graphics g, LinearGradientMode mode)
        {
            try
            {
                g.FillRectangle(new LinearGradientBrush(base.ClientRectangle, Color.White, global::w.ac.colorB1, mode), base.ClientRectangle);
            }
            catch (Exception exception1)
            {
                ProjectData.SetProjectError(exception1);
                ProjectData.ClearProjectError();
            }
        }

        /// <summary>
        /// Each button handler records its action and closes through CloseDialog. That value is the
        /// only result this form produces.
        /// </summary>
        private void btn_medical_record_Click(object sender, EventArgs e)
        {
            this.select_action = SelectAction.MedicalRecrod;
            this.CloseDialog();
        }

        private void btn_consulthistory_Click(object sender, EventArgs e)
        {
            this.select_action = SelectAction.ConsultHistory;
            this.CloseDialog();
        }

        private void btn_account_Click(object sender, EventArgs e)
        {
            this.select_action = SelectAction.Account;
            this.CloseDialog();
        }

        private void btn_visit_Click(object sender, EventArgs e)
        {
            this.select_action = SelectAction.Visit;
            this.CloseDialog();
        }

        private void btn_discharge_Click(object sender, EventArgs e)
        {
            this.select_action = SelectAction.Discharge;
            this.CloseDialog();
        }

        private void btn_edit_Click(object sender, EventArgs e)
        {
            this.select_action = SelectAction.Edit;
            this.CloseDialog();
        }

        /// <summary>
        /// None is the default and the only value left after a close that no button caused.
        /// </summary>
        internal enum SelectAction
        {
            None,
            MedicalRecrod,
            ConsultHistory,
            Account,
            Visit,
            Discharge,
            Edit
        }
    }
}
