namespace EvviZo
{
    [Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    partial class FormPrintSettingBill : System.Windows.Forms.Form
    {

        //Form は Dispose をオーバーライドして、コンポーネント一覧をクリーンアップします。
        [System.Diagnostics.DebuggerNonUserCode()]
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

        //Windows フォーム デザイナーで必要です。
        private System.ComponentModel.IContainer components;

        //メモ:  以下のプロシージャは、Windows フォーム デザイナーで必要です。
        //Windows フォーム デザイナーを使用して変更できます。  
        //コード エディターを使って変更しないでください。
        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            this.pnl_spec = new System.Windows.Forms.Panel();
            this.cbx_copies = new System.Windows.Forms.CheckBox();
            this.btn_next = new System.Windows.Forms.Button();
            this.btn_cancel = new System.Windows.Forms.Button();
            this.cbx_feeburden = new System.Windows.Forms.CheckBox();
            this.pnl_spec.SuspendLayout();
            this.SuspendLayout();
            // 
            // pnl_spec
            // 
            this.pnl_spec.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(223)))), ((int)(((byte)(240)))), ((int)(((byte)(223)))));
            this.pnl_spec.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.pnl_spec.Controls.Add(this.cbx_copies);
            this.pnl_spec.Controls.Add(this.btn_next);
            this.pnl_spec.Controls.Add(this.btn_cancel);
            this.pnl_spec.Controls.Add(this.cbx_feeburden);
            this.pnl_spec.Dock = System.Windows.Forms.DockStyle.Fill;
            this.pnl_spec.Location = new System.Drawing.Point(0, 0);
            this.pnl_spec.Name = "pnl_spec";
            this.pnl_spec.Size = new System.Drawing.Size(214, 123);
            this.pnl_spec.TabIndex = 88;
            // 
            // cbx_copies
            // 
            this.cbx_copies.AutoSize = true;
            this.cbx_copies.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(223)))), ((int)(((byte)(240)))), ((int)(((byte)(223)))));
            this.cbx_copies.Checked = true;
            this.cbx_copies.CheckState = System.Windows.Forms.CheckState.Checked;
            this.cbx_copies.Font = new System.Drawing.Font("MS UI Gothic", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.cbx_copies.ImageAlign = System.Drawing.ContentAlignment.BottomCenter;
            this.cbx_copies.Location = new System.Drawing.Point(23, 29);
            this.cbx_copies.Name = "cbx_copies";
            this.cbx_copies.Padding = new System.Windows.Forms.Padding(3, 3, 0, 0);
            this.cbx_copies.Size = new System.Drawing.Size(173, 19);
            this.cbx_copies.TabIndex = 86;
            this.cbx_copies.Text = "写し(控え)を印刷する";
            this.cbx_copies.UseVisualStyleBackColor = false;
            // 
            // btn_next
            // 
            this.btn_next.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(223)))), ((int)(((byte)(240)))), ((int)(((byte)(216)))));
            this.btn_next.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(((int)(((byte)(174)))), ((int)(((byte)(213)))), ((int)(((byte)(129)))));
            this.btn_next.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(((int)(((byte)(223)))), ((int)(((byte)(240)))), ((int)(((byte)(216)))));
            this.btn_next.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btn_next.Font = new System.Drawing.Font("MS UI Gothic", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.btn_next.Location = new System.Drawing.Point(33, 71);
            this.btn_next.Name = "btn_next";
            this.btn_next.Size = new System.Drawing.Size(63, 33);
            this.btn_next.TabIndex = 81;
            this.btn_next.TabStop = false;
            this.btn_next.Text = "次へ";
            this.btn_next.UseVisualStyleBackColor = false;
            // 
            // btn_cancel
            // 
            this.btn_cancel.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(223)))), ((int)(((byte)(240)))), ((int)(((byte)(216)))));
            this.btn_cancel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(((int)(((byte)(174)))), ((int)(((byte)(213)))), ((int)(((byte)(129)))));
            this.btn_cancel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(((int)(((byte)(223)))), ((int)(((byte)(240)))), ((int)(((byte)(216)))));
            this.btn_cancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btn_cancel.Font = new System.Drawing.Font("MS UI Gothic", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.btn_cancel.Location = new System.Drawing.Point(104, 71);
            this.btn_cancel.Name = "btn_cancel";
            this.btn_cancel.Size = new System.Drawing.Size(63, 33);
            this.btn_cancel.TabIndex = 82;
            this.btn_cancel.TabStop = false;
            this.btn_cancel.Text = "戻る";
            this.btn_cancel.UseVisualStyleBackColor = false;
            // 
            // cbx_feeburden
            // 
            this.cbx_feeburden.AutoSize = true;
            this.cbx_feeburden.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(223)))), ((int)(((byte)(240)))), ((int)(((byte)(223)))));
            this.cbx_feeburden.Checked = true;
            this.cbx_feeburden.CheckState = System.Windows.Forms.CheckState.Checked;
            this.cbx_feeburden.Font = new System.Drawing.Font("MS UI Gothic", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.cbx_feeburden.ImageAlign = System.Drawing.ContentAlignment.BottomCenter;
            this.cbx_feeburden.Location = new System.Drawing.Point(23, 8);
            this.cbx_feeburden.Name = "cbx_feeburden";
            this.cbx_feeburden.Padding = new System.Windows.Forms.Padding(3, 3, 0, 0);
            this.cbx_feeburden.Size = new System.Drawing.Size(178, 19);
            this.cbx_feeburden.TabIndex = 87;
            this.cbx_feeburden.Text = "診療費負担割合を表示する";
            this.cbx_feeburden.UseVisualStyleBackColor = false;
            // 
            // FormPrintSettingBill
            // 
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None;
            this.ClientSize = new System.Drawing.Size(214, 123);
            this.ControlBox = false;
            this.Controls.Add(this.pnl_spec);
            this.Name = "FormPrintSettingBill";
            this.ShowInTaskbar = false;
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
            this.Text = "FormPrintSettingBill";
            this.pnl_spec.ResumeLayout(false);
            this.pnl_spec.PerformLayout();
            this.ResumeLayout(false);

        }
		internal virtual System.Windows.Forms.Panel pnl_spec {
			get {
				return _pnl_spec;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				_pnl_spec = value;
			}
		}
        internal virtual System.Windows.Forms.CheckBox cbx_copies {
            get
            {
                return _cbx_copies;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _cbx_copies = value;
            }
        }
		internal virtual System.Windows.Forms.Button btn_next {
			get {
				return _btn_next;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				System.EventHandler obj = this.button_Click;
				if (_btn_next != null) {
					_btn_next.Click -= obj;
				}
				_btn_next = value;
				if (_btn_next != null) {
					_btn_next.Click += obj;
				}
			}
		}
		internal virtual System.Windows.Forms.Button btn_cancel {
			get {
				return _btn_cancel;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				System.EventHandler obj = this.btn_cancel_Click;
				if (_btn_cancel != null) {
					_btn_cancel.Click -= obj;
				}
				_btn_cancel = value;
				if (_btn_cancel != null) {
					_btn_cancel.Click += obj;
				}
			}
		}
        internal virtual System.Windows.Forms.CheckBox cbx_feeburden {
            get
            {
                return _cbx_feeburden;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _cbx_feeburden = value;
            }
        }
	}
}
