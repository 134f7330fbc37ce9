/*
 * Defines a Windows Forms dialog that adds a new record or edits an existing DataRow, depending on
 * which constructor is used. The public constructor leaves _editRow null, and the internal one
 * stores the given row. Each constructor hooks Load and Shown, calls wgg, sets the title, and
 * keeps the date string and code list it receives. The add path closes only when HasExamDate
 * passes, and the edit path only after a Yes confirmation. Both set a public flag and call wgj
 * before closing, while cancel closes with both flags false. The two radio buttons share handlers
 * that let a click on the already-checked button clear it.
 */
namespace EvviZo {
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class DialogNyoExamAddEdit : global::System.Windows.Forms.Form {
        /// <summary>
        /// Holds components registered with the form. Dispose releases it only when it is non-null,
        /// so a form without any skips that step.
        /// </summary>
        private global::System.ComponentModel.IContainer components;

        //フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
        [global::System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing) {
            // The finally makes base.Dispose run even if disposing the components throws, so the
            // base form's cleanup is never skipped.
            try {
                if (disposing && this.components != null) {
                    this.components.Dispose();
                }
            } finally {
                base.Dispose(disposing);
            }
        }

        internal virtual global::System.Windows.Forms.Label Label9 { get; set; }

        private global::System.Windows.Forms.Button _btn_add;
        /// <summary>
        /// The setter unhooks Click from the old button before hooking it on the new one.
        /// Reassigning therefore never leaves a stale handler on a replaced button and never
        /// subscribes twice, and assigning null only unhooks.
        /// </summary>
        internal virtual global::System.Windows.Forms.Button btn_add {
            get { return _btn_add; }
            set {
                if (_btn_add != null) {
                    _btn_add.Click -= btn_add_Click;
                }
                _btn_add = value;
                if (_btn_add != null) {
                    _btn_add.Click += btn_add_Click;
                }
            }
        }

        private global::System.Windows.Forms.Button _btn_cancel;
        /// <summary>
        /// Same rewiring pattern as btn_add, here for the cancel handler.
        /// </summary>
        internal virtual global::System.Windows.Forms.Button btn_cancel {
            get { return _btn_cancel; }
            set {
                if (_btn_cancel != null) {
                    _btn_cancel.Click -= btn_cancel_Click;
                }
                _btn_cancel = value;
                if (_btn_cancel != null) {
                    _btn_cancel.Click += btn_cancel_Click;
                }
            }
        }

        internal virtual global::System.Windows.Forms.Label Label5 { get; set; }
        internal virtual global::System.Windows.Forms.Label Label2 { get; set; }
        internal virtual global::System.Windows.Forms.Label Label3 { get; set; }
        internal virtual global::System.Windows.Forms.Label Label7 { get; set; }
        internal virtual global::System.Windows.Forms.Label Label8 { get; set; }
        internal virtual global::System.Windows.Forms.Label Label10 { get; set; }
        internal virtual global::System.Windows.Forms.Label Label12 { get; set; }
        internal virtual global::System.Windows.Forms.Label Label13 { get; set; }
        internal virtual global::System.Windows.Forms.ComboBox cbbx_color { get; set; }
        internal virtual global::System.Windows.Forms.Panel pnl_occultblood { get; set; }
        internal virtual global::System.Windows.Forms.Panel Panel9 { get; set; }

        private global::System.Windows.Forms.RadioButton _rbtn_abnormal;
        /// <summary>
        /// Wires both Click and CheckedChanged. The two handlers together implement click-to-clear,
        /// so both must stay attached for the toggle to work.
        /// </summary>
        internal virtual global::System.Windows.Forms.RadioButton rbtn_abnormal {
            get { return _rbtn_abnormal; }
            set {
                if (_rbtn_abnormal != null) {
                    _rbtn_abnormal.Click -= rbtn_Click;
                    _rbtn_abnormal.CheckedChanged -= rbtn_CheckedChanged;
                }
                _rbtn_abnormal = value;
                if (_rbtn_abnormal != null) {
                    _rbtn_abnormal.Click += rbtn_Click;
                    _rbtn_abnormal.CheckedChanged += rbtn_CheckedChanged;
                }
            }
        }

        private global::System.Windows.Forms.RadioButton _rbtn_normal;
        /// <summary>
        /// Shares rbtn_Click and rbtn_CheckedChanged with rbtn_abnormal, so the single
        /// _radioCheckedChanged flag covers both buttons.
        /// </summary>
        internal virtual global::System.Windows.Forms.RadioButton rbtn_normal {
            get { return _rbtn_normal; }
            set {
                if (_rbtn_normal != null) {
                    _rbtn_normal.Click -= rbtn_Click;
                    _rbtn_normal.CheckedChanged -= rbtn_CheckedChanged;
                }
                _rbtn_normal = value;
                if (_rbtn_normal != null) {
                    _rbtn_normal.Click += rbtn_Click;
                    _rbtn_normal.CheckedChanged += rbtn_CheckedChanged;
                }
            }
        }

        internal virtual global::System.Windows.Forms.Label lbl_nyo_exam_date { get; set; }
        internal virtual global::System.Windows.Forms.Label Label15 { get; set; }
        internal virtual global::System.Windows.Forms.Panel pnl_protein { get; set; }
        internal virtual global::System.Windows.Forms.Panel pnl_glucose { get; set; }
        internal virtual global::System.Windows.Forms.Panel pnl_urobilinogen { get; set; }
        internal virtual global::System.Windows.Forms.Panel pnl_bilirubin { get; set; }
        internal virtual global::System.Windows.Forms.Panel pnl_ketonebody { get; set; }
        internal virtual global::System.Windows.Forms.Panel pnl_wbc { get; set; }
        internal virtual global::System.Windows.Forms.ComboBox cbbx_sampling { get; set; }
        internal virtual global::System.Windows.Forms.Label Label16 { get; set; }
        internal virtual global::System.Windows.Forms.Label Label1 { get; set; }
        internal virtual global::System.Windows.Forms.TextBox tbx_comment { get; set; }
        internal virtual global::System.Windows.Forms.Label Label17 { get; set; }

        private global::System.Windows.Forms.Button _btn_edit;
        /// <summary>
        /// Same rewiring pattern, for the edit button's Click handler.
        /// </summary>
        internal virtual global::System.Windows.Forms.Button btn_edit {
            get { return _btn_edit; }
            set {
                if (_btn_edit != null) {
                    _btn_edit.Click -= btn_edit_Click;
                }
                _btn_edit = value;
                if (_btn_edit != null) {
                    _btn_edit.Click += btn_edit_Click;
                }
            }
        }

        internal virtual global::System.Windows.Forms.GroupBox GroupBox1 { get; set; }
        internal virtual global::System.Windows.Forms.Panel pnl_nitrite { get; set; }
        internal virtual global::System.Windows.Forms.Label Label20 { get; set; }
        internal virtual global::System.Windows.Forms.Label Label6 { get; set; }

        private global::System.Windows.Forms.ComboBox _cbbx_ph_val;
        /// <summary>
        /// Rewires the Leave handler WI whenever the combo box is replaced, so WI runs each time
        /// focus leaves the current box.
        /// </summary>
        internal virtual global::System.Windows.Forms.ComboBox cbbx_ph_val {
            get { return _cbbx_ph_val; }
            set {
                if (_cbbx_ph_val != null) {
                    _cbbx_ph_val.Leave -= WI;
                }
                _cbbx_ph_val = value;
                if (_cbbx_ph_val != null) {
                    _cbbx_ph_val.Leave += WI;
                }
            }
        }

        private global::System.Windows.Forms.ComboBox _cbbx_spg;
        /// <summary>
        /// Same Leave rewiring for cbbx_spg, with handler WZ.
        /// </summary>
        internal virtual global::System.Windows.Forms.ComboBox cbbx_spg {
            get { return _cbbx_spg; }
            set {
                if (_cbbx_spg != null) {
                    _cbbx_spg.Leave -= WZ;
                }
                _cbbx_spg = value;
                if (_cbbx_spg != null) {
                    _cbbx_spg.Leave += WZ;
                }
            }
        }

        internal virtual global::System.Windows.Forms.TextBox tbx_sed1_co { get; set; }
        internal virtual global::System.Windows.Forms.ComboBox cbbx_sed1_result { get; set; }
        internal virtual global::System.Windows.Forms.TextBox tbx_sed4_co { get; set; }
        internal virtual global::System.Windows.Forms.TextBox tbx_sed3_co { get; set; }
        internal virtual global::System.Windows.Forms.TextBox tbx_sed2_co { get; set; }
        internal virtual global::System.Windows.Forms.ComboBox cbbx_sed4_result { get; set; }
        internal virtual global::System.Windows.Forms.ComboBox cbbx_sed3_result { get; set; }
        internal virtual global::System.Windows.Forms.ComboBox cbbx_sed2_result { get; set; }
        internal virtual global::System.Windows.Forms.TextBox tbx_sed5_co { get; set; }
        internal virtual global::System.Windows.Forms.ComboBox cbbx_sed5_result { get; set; }
        internal virtual global::System.Windows.Forms.Label Label31 { get; set; }
        internal virtual global::System.Windows.Forms.Label Label18 { get; set; }
        internal virtual global::System.Windows.Forms.Label Label33 { get; set; }
        internal virtual global::System.Windows.Forms.Label Label23 { get; set; }
        internal virtual global::System.Windows.Forms.Label Label21 { get; set; }
        internal virtual global::System.Windows.Forms.Label Label19 { get; set; }
        internal virtual global::System.Windows.Forms.Label Label14 { get; set; }
        internal virtual global::System.Windows.Forms.TextBox tbx_sed6_co { get; set; }
        internal virtual global::System.Windows.Forms.ComboBox cbbx_sed6_result { get; set; }
        internal virtual global::System.Windows.Forms.Label Label32 { get; set; }
        internal virtual global::System.Windows.Forms.TextBox tbx_BLD_val { get; set; }
        internal virtual global::System.Windows.Forms.TextBox tbx_BIL_val { get; set; }
        internal virtual global::System.Windows.Forms.TextBox tbx_KET_val { get; set; }
        internal virtual global::System.Windows.Forms.TextBox tbx_LEU_val { get; set; }
        internal virtual global::System.Windows.Forms.TextBox tbx_NIT_val { get; set; }
        internal virtual global::System.Windows.Forms.TextBox tbx_GLU_val { get; set; }
        internal virtual global::System.Windows.Forms.TextBox tbx_PRO_val { get; set; }
        internal virtual global::System.Windows.Forms.TextBox tbx_URO_val { get; set; }
        internal virtual global::System.Windows.Forms.Label Label35 { get; set; }
        internal virtual global::System.Windows.Forms.Label Label34 { get; set; }
        internal virtual global::System.Windows.Forms.Label Label4 { get; set; }
        internal virtual global::System.Windows.Forms.Panel pnl_alb { get; set; }
        internal virtual global::System.Windows.Forms.TextBox tbx_ALB_val { get; set; }
        internal virtual global::System.Windows.Forms.Panel pnl_upc { get; set; }
        internal virtual global::System.Windows.Forms.TextBox tbx_UPC_val { get; set; }
        internal virtual global::System.Windows.Forms.Panel pnl_cre { get; set; }
        internal virtual global::System.Windows.Forms.TextBox tbx_CRE_val { get; set; }
        internal virtual global::System.Windows.Forms.ComboBox cbbx_GLU_result { get; set; }
        internal virtual global::System.Windows.Forms.ComboBox cbbx_UPC_result { get; set; }
        internal virtual global::System.Windows.Forms.ComboBox cbbx_LEU_result { get; set; }
        internal virtual global::System.Windows.Forms.ComboBox cbbx_NIT_result { get; set; }
        internal virtual global::System.Windows.Forms.ComboBox cbbx_KET_result { get; set; }
        internal virtual global::System.Windows.Forms.ComboBox cbbx_BLD_result { get; set; }
        internal virtual global::System.Windows.Forms.ComboBox cbbx_CRE_result { get; set; }
        internal virtual global::System.Windows.Forms.ComboBox cbbx_BIL_result { get; set; }
        internal virtual global::System.Windows.Forms.ComboBox cbbx_ALB_result { get; set; }
        internal virtual global::System.Windows.Forms.ComboBox cbbx_PRO_result { get; set; }
        internal virtual global::System.Windows.Forms.Panel Panel2 { get; set; }
        internal virtual global::System.Windows.Forms.Label Label11 { get; set; }
        internal virtual global::System.Windows.Forms.Panel pnl_ph { get; set; }
        internal virtual global::System.Windows.Forms.Label Label40 { get; set; }
        internal virtual global::System.Windows.Forms.Label Label39 { get; set; }
        internal virtual global::System.Windows.Forms.ComboBox cbbx_URO_result { get; set; }
        internal virtual global::System.Windows.Forms.Label Label41 { get; set; }
        internal virtual global::System.Windows.Forms.Label Label42 { get; set; }
        internal virtual global::System.Windows.Forms.Label Label43 { get; set; }
        internal virtual global::System.Windows.Forms.Label Label44 { get; set; }
        internal virtual global::System.Windows.Forms.Label Label45 { get; set; }
        internal virtual global::System.Windows.Forms.Label Label46 { get; set; }
        internal virtual global::System.Windows.Forms.Label Label47 { get; set; }
        internal virtual global::System.Windows.Forms.Label Label48 { get; set; }
        internal virtual global::System.Windows.Forms.Label Label49 { get; set; }
        internal virtual global::System.Windows.Forms.Label Label51 { get; set; }
        internal virtual global::System.Windows.Forms.Label Label50 { get; set; }
        internal virtual global::System.Windows.Forms.Label Label52 { get; set; }
        internal virtual global::System.Windows.Forms.Panel Panel1 { get; set; }
        internal virtual global::System.Windows.Forms.GroupBox GroupBox2 { get; set; }
        internal virtual global::System.Windows.Forms.Label Label22 { get; set; }

        /// <summary>
        /// Set to true only in btn_add_Click, just before wgj and Close. It stays false if the
        /// dialog is cancelled or the date check fails.
        /// </summary>
        public bool is_registered = false;
        /// <summary>
        /// Set to true only after the user answers Yes in btn_edit_Click. A single click never sets
        /// both this and is_registered.
        /// </summary>
        public bool is_edit = false;
        /// <summary>
        /// Starts empty and is overwritten by the date string passed to either constructor.
        /// </summary>
        internal string _nyoKensaDate = "";
        internal bool _stateFlag = false;
        /// <summary>
        /// Both constructors replace this with the caller's list. The dialog then holds the
        /// caller's instance rather than a copy, so the initial empty list is only a default.
        /// </summary>
        private global::System.Collections.Generic.List<string> _nyCodeOrderList = new global::System.Collections.Generic.List<string>();
        private global::System.Data.DataTable _dataTable = null;
        /// <summary>
        /// Null in add mode and the supplied row in edit mode; this is what tells the two modes
        /// apart after construction.
        /// </summary>
        internal global::System.Data.DataRow _editRow = null;
        /// <summary>
        /// True when a CheckedChanged has happened since the last click was handled. rbtn_Click
        /// reads it to tell a click that changed the state from a click on an already-checked
        /// button.
        /// </summary>
        private bool _radioCheckedChanged = false;

        private static readonly int IndexFirst = 0;
        private static readonly int IndexSecond = 1;

        /// <summary>
        /// Add-mode constructor. It subscribes Load and Shown, calls wgg, sets the title from
        /// g.kk.awcs(), and stores the caller's date and list with no row to edit.
        /// </summary>
        public DialogNyoExamAddEdit(string nyo_kensa_date, global::System.Collections.Generic.List<string> ny_code_order_ls) {
            this.Load += Wo;
            this.Shown += Wp;
            wgg();
            this.Text = (string)global::g.kk.awcs();
            _nyoKensaDate = nyo_kensa_date;
            _nyCodeOrderList = ny_code_order_ls;
            _editRow = null;
        }

        /// <summary>
        /// Edit-mode constructor. It follows the same steps but takes the title from g.kk.apix()
        /// and keeps the row in _editRow. Because it is internal, only code in the same assembly
        /// can open the dialog in edit mode.
        /// </summary>
        internal DialogNyoExamAddEdit(string nyo_kensa_date, global::System.Collections.Generic.List<string> ny_code_order_ls, global::System.Data.DataRow row) {
            this.Load += Wo;
            this.Shown += Wp;
            wgg();
            this.Text = (string)global::g.kk.apix();
            _nyoKensaDate = nyo_kensa_date;
            _nyCodeOrderList = ny_code_order_ls;
            _editRow = row;
        }

        private void btn_cancel_Click(object sender, global::System.EventArgs e) {
            // Closes without setting is_registered or is_edit, so both flags remain false.
            Close();
        }

        private void btn_add_Click(object sender, global::System.EventArgs e) {
            // If HasExamDate returns false, nothing else happens and the dialog stays open.
            if (HasExamDate()) {
                // The flag is set before wgj, so it is already true while wgj runs and remains
                // true after the form closes.
                is_registered = true;
                wgj();
                Close();
            }
        }

        private void btn_edit_Click(object sender, global::System.EventArgs e) {
            // Asks for confirmation with Yes and No buttons. Button2 makes No the default, so
            // pressing Enter declines and leaves the dialog open without calling wgj.
            if (global::System.Windows.Forms.MessageBox.Show((string)global::g.kk.awcp(), (string)global::g.kk.apix(), global::System.Windows.Forms.MessageBoxButtons.YesNo, global::System.Windows.Forms.MessageBoxIcon.Asterisk, global::System.Windows.Forms.MessageBoxDefaultButton.Button2) == global::System.Windows.Forms.DialogResult.Yes) {
                is_edit = true;
                wgj();
                Close();
            }
        }

        private void rbtn_CheckedChanged(object sender, global::System.EventArgs e) {
            // This handler only ever sets the flag, and rbtn_Click clears it. Switching from one
            // button to the other raises this for both buttons, which has no extra effect because
            // the flag is simply set to true.
            if (!_radioCheckedChanged) {
                _radioCheckedChanged = true;
            }
        }

        private void rbtn_Click(object sender, global::System.EventArgs e) {
            // The cast assumes the sender is a RadioButton, which holds for the two buttons wired
            // above. It throws if this handler is attached to any other control type.
            global::System.Windows.Forms.RadioButton radio = (global::System.Windows.Forms.RadioButton)sender;
            // Relies on CheckedChanged being raised before Click when a click changes the state.
            // Example: clicking an unchecked rbtn_normal checks it and sets the flag, so this test
            // fails and the button stays checked. Clicking it again raises no CheckedChanged, so
            // the flag is false while Checked is true, and the button is unchecked, leaving
            // neither option selected.
            if (!_radioCheckedChanged && radio.Checked) {
                radio.Checked = false;
            }
            // Reset last, because unchecking above raises CheckedChanged and sets the flag again.
            // Without this reset, the next click on a checked button would not clear it.
            _radioCheckedChanged = false;
        }
    }
}
