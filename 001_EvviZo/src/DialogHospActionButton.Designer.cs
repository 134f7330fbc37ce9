using g;
namespace EvviZo
{
	[global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
	public partial class DialogHospActionButton : global::System.Windows.Forms.Form
	{
		//Form は、Dispose をオーバーライドしてコンポーネント一覧をクリーンアップします。
		[global::System.Diagnostics.DebuggerNonUserCode()]
		protected override void Dispose(bool disposing)
		{
			try {
				if (disposing && ((object)this.components != null)) {
					this.components.Dispose();
				}
			} finally {
				base.Dispose(disposing);
			}
		}
		private global::System.ComponentModel.IContainer components;
		[global::System.Runtime.CompilerServices.AccessedThroughProperty("btn_consulthistory")]
		private global::System.Windows.Forms.Button _btn_consulthistory;
		[global::System.Runtime.CompilerServices.AccessedThroughProperty("btn_account")]
		private global::System.Windows.Forms.Button _btn_account;
		[global::System.Runtime.CompilerServices.AccessedThroughProperty("btn_visit")]
		private global::System.Windows.Forms.Button _btn_visit;
		[global::System.Runtime.CompilerServices.AccessedThroughProperty("btn_discharge")]
		private global::System.Windows.Forms.Button _btn_discharge;
		[global::System.Runtime.CompilerServices.AccessedThroughProperty("btn_edit")]
		private global::System.Windows.Forms.Button _btn_edit;
		[global::System.Runtime.CompilerServices.AccessedThroughProperty("btn_dummy")]
		private global::System.Windows.Forms.Button _btn_dummy;
		[global::System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.btn_consulthistory = new global::System.Windows.Forms.Button();
			this.btn_account = new global::System.Windows.Forms.Button();
			this.btn_visit = new global::System.Windows.Forms.Button();
			this.btn_discharge = new global::System.Windows.Forms.Button();
			this.btn_edit = new global::System.Windows.Forms.Button();
			this.btn_dummy = new global::System.Windows.Forms.Button();
			this.SuspendLayout();
			//
			//btn_consulthistory
			//
			this.btn_consulthistory.Location = new global::System.Drawing.Point(16, 12);
			this.btn_consulthistory.Name = (string)kk.axgv();
			this.btn_consulthistory.Size = new global::System.Drawing.Size(100, 25);
			this.btn_consulthistory.TabIndex = 0;
			this.btn_consulthistory.Text = (string)kk.aode();
			this.btn_consulthistory.UseVisualStyleBackColor = true;
			//
			//btn_account
			//
			this.btn_account.Location = new global::System.Drawing.Point(16, 41);
			this.btn_account.Name = (string)kk.amqz();
			this.btn_account.Size = new global::System.Drawing.Size(100, 25);
			this.btn_account.TabIndex = 1;
			this.btn_account.Text = (string)kk.afox();
			this.btn_account.UseVisualStyleBackColor = true;
			//
			//btn_visit
			//
			this.btn_visit.Location = new global::System.Drawing.Point(16, 70);
			this.btn_visit.Name = (string)kk.ataz();
			this.btn_visit.Size = new global::System.Drawing.Size(100, 25);
			this.btn_visit.TabIndex = 2;
			this.btn_visit.Text = (string)kk.axgw();
			this.btn_visit.UseVisualStyleBackColor = true;
			//
			//btn_discharge
			//
			this.btn_discharge.Location = new global::System.Drawing.Point(16, 99);
			this.btn_discharge.Name = (string)kk.axgx();
			this.btn_discharge.Size = new global::System.Drawing.Size(100, 25);
			this.btn_discharge.TabIndex = 3;
			this.btn_discharge.Text = (string)kk.agqn();
			this.btn_discharge.UseVisualStyleBackColor = true;
			//
			//btn_edit
			//
			this.btn_edit.Location = new global::System.Drawing.Point(16, 144);
			this.btn_edit.Name = (string)kk.ygs();
			this.btn_edit.Size = new global::System.Drawing.Size(65, 25);
			this.btn_edit.TabIndex = (4);
			this.btn_edit.Text = (string)kk.agiv();
			this.btn_edit.UseVisualStyleBackColor = true;
			//
			//btn_dummy
			//
			this.btn_dummy.Location = new global::System.Drawing.Point((-1), (-1));
			this.btn_dummy.Name = (string)kk.afnv();
			this.btn_dummy.Size = new global::System.Drawing.Size(0, 0);
			this.btn_dummy.TabIndex = (999);
			this.btn_dummy.TabStop = (false);
			this.btn_dummy.UseVisualStyleBackColor = true;
			//
			//DlgHospActionButton
			//
			this.AutoScaleMode = global::System.Windows.Forms.AutoScaleMode.None;
			this.ClientSize = new global::System.Drawing.Size(135, 180);
			this.Controls.Add(this.btn_dummy);
			this.Controls.Add(this.btn_edit);
			this.Controls.Add(this.btn_discharge);
			this.Controls.Add(this.btn_visit);
			this.Controls.Add(this.btn_account);
			this.Controls.Add(this.btn_consulthistory);
			this.Font = new global::System.Drawing.Font((string)kk.xmq(), 8.75f);
			this.FormBorderStyle = global::System.Windows.Forms.FormBorderStyle.None;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.Name = (string)kk.axgy();
			this.ShowInTaskbar = false;
			this.StartPosition = global::System.Windows.Forms.FormStartPosition.CenterScreen;
			this.ResumeLayout(false);

		}
		internal virtual global::System.Windows.Forms.Button btn_consulthistory {
			[global::System.Diagnostics.DebuggerNonUserCode()]
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			get { return this._btn_consulthistory; }
			[global::System.Diagnostics.DebuggerNonUserCode()]
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				global::System.EventHandler value_EventHandler = new global::System.EventHandler(this.btn_consulthistory_Click);
				if ((object)this._btn_consulthistory != null) {
					this._btn_consulthistory.Click -= value_EventHandler;
				}
				this._btn_consulthistory = value;
				if ((object)this._btn_consulthistory != null) {
					this._btn_consulthistory.Click += value_EventHandler;
				}
			}
		}
		internal virtual global::System.Windows.Forms.Button btn_account {
			[global::System.Diagnostics.DebuggerNonUserCode()]
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			get { return this._btn_account; }
			[global::System.Diagnostics.DebuggerNonUserCode()]
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				global::System.EventHandler value_EventHandler = new global::System.EventHandler(this.btn_account_Click);
				if ((object)this._btn_account != null) {
					this._btn_account.Click -= value_EventHandler;
				}
				this._btn_account = value;
				if ((object)this._btn_account != null) {
					this._btn_account.Click += value_EventHandler;
				}
			}
		}
		internal virtual global::System.Windows.Forms.Button btn_visit {
			[global::System.Diagnostics.DebuggerNonUserCode()]
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			get { return this._btn_visit; }
			[global::System.Diagnostics.DebuggerNonUserCode()]
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				global::System.EventHandler value_EventHandler = new global::System.EventHandler(this.btn_visit_Click);
				if ((object)this._btn_visit != null) {
					this._btn_visit.Click -= value_EventHandler;
				}
				this._btn_visit = value;
				if ((object)this._btn_visit != null) {
					this._btn_visit.Click += value_EventHandler;
				}
			}
		}
		internal virtual global::System.Windows.Forms.Button btn_discharge {
			[global::System.Diagnostics.DebuggerNonUserCode()]
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			get { return this._btn_discharge; }
			[global::System.Diagnostics.DebuggerNonUserCode()]
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				global::System.EventHandler value_EventHandler = new global::System.EventHandler(this.btn_discharge_Click);
				if ((object)this._btn_discharge != null) {
					this._btn_discharge.Click -= value_EventHandler;
				}
				this._btn_discharge = value;
				if ((object)this._btn_discharge != null) {
					this._btn_discharge.Click += value_EventHandler;
				}
			}
		}
		internal virtual global::System.Windows.Forms.Button btn_edit {
			[global::System.Diagnostics.DebuggerNonUserCode()]
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			get { return this._btn_edit; }
			[global::System.Diagnostics.DebuggerNonUserCode()]
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				global::System.EventHandler value_EventHandler = new global::System.EventHandler(this.btn_edit_Click);
				if ((object)this._btn_edit != null) {
					this._btn_edit.Click -= value_EventHandler;
				}
				this._btn_edit = value;
				if ((object)this._btn_edit != null) {
					this._btn_edit.Click += value_EventHandler;
				}
			}
		}
		internal virtual global::System.Windows.Forms.Button btn_dummy {
			[global::System.Diagnostics.DebuggerNonUserCode()]
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			get { return this._btn_dummy; }
			[global::System.Diagnostics.DebuggerNonUserCode()]
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				this._btn_dummy = value;
			}
		}
	}
}
