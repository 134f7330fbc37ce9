namespace EvviZo {
    using System;
    
    using System.Collections.Generic;
    using System.ComponentModel;
    
    [Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class DialogEkarteSOAPAddEdit : System.Windows.Forms.Form {
        private System.ComponentModel.IContainer components;
        private System.Windows.Forms.Panel _Panel1;
        private System.Windows.Forms.Button _btn_add;
        private System.Windows.Forms.Button _btn_cancel;
        private System.Windows.Forms.GroupBox _gbx_problemlist;
        private System.Windows.Forms.TextBox _tbx_subjective;
        private System.Windows.Forms.TextBox _tbx_objective;
        private System.Windows.Forms.TextBox _tbx_assessment;
        private System.Windows.Forms.TextBox _tbx_plan;
        private System.Windows.Forms.Button _btn_problem_add;
        private System.Windows.Forms.Button _btn_problem_do_last;
        private System.Windows.Forms.Label _Label6;
        private System.Windows.Forms.Label _Label5;
        private System.Windows.Forms.TextBox _tbx_problem_co;
        private C1.Win.C1FlexGrid.C1FlexGrid _c1fg_problem;
        private System.Windows.Forms.TextBox _tbx_bw;
        private System.Windows.Forms.Label _Label7;
        private System.Windows.Forms.TextBox _tbx_bt;
        private System.Windows.Forms.Label _Label8;
        private System.Windows.Forms.Label _Label9;
        private System.Windows.Forms.Label _Label10;
        private System.Windows.Forms.TextBox _tbx_r_rate;
        private System.Windows.Forms.TextBox _tbx_p_rate;
        private System.Windows.Forms.Label _Label11;
        private System.Windows.Forms.Label _Label12;
        private System.Windows.Forms.Label _Label13;
        private System.Windows.Forms.Label _Label14;
        private System.Windows.Forms.Panel _Panel4;
        private System.Windows.Forms.Panel _Panel5;
        private System.Windows.Forms.Label _Label17;
        private System.Windows.Forms.Label _Label18;
        private System.Windows.Forms.Panel _Panel2;
        private System.Windows.Forms.Panel _Panel3;
        private System.Windows.Forms.Label _Label15;
        private System.Windows.Forms.Label _Label16;
        private System.Windows.Forms.Panel _Panel6;
        private System.Windows.Forms.Panel _Panel7;
        private System.Windows.Forms.Label _Label19;
        private System.Windows.Forms.Label _Label20;
        private System.Windows.Forms.Panel _Panel8;
        private System.Windows.Forms.Panel _Panel9;
        private System.Windows.Forms.Label _Label21;
        private System.Windows.Forms.Label _Label22;
        private System.Windows.Forms.Label _Label1;
        private System.Windows.Forms.ComboBox _cbbx_doctor_name;
        private System.Windows.Forms.Button _btn_edit;
        private System.Windows.Forms.Panel _Panel11;
        private System.Windows.Forms.Panel _Panel10;
        private System.Windows.Forms.RichTextBox _rtbx_objective;
        private C1.Win.C1Input.C1TextBox _c1tbx_objective;
        private System.Windows.Forms.RichTextBox _rtbx_objective_line_num;
        private System.Windows.Forms.Button _btn_undo_subject;
        private System.Windows.Forms.Button _btn_undo_plan;
        private System.Windows.Forms.Button _btn_undo_assessment;
        private System.Windows.Forms.Button _btn_undo_objective;
        private System.Windows.Forms.Panel _pnl_ekarte_input;
        private C1.Win.C1Command.C1DockingTab _C1DockingTab1;
        private C1.Win.C1Command.C1DockingTabPage _C1DockingTabPage1;
        private C1.Win.C1FlexGrid.C1FlexGrid _c1fg_cc_category;
        private C1.Win.C1FlexGrid.C1FlexGrid _c1fg_cc;
        private C1.Win.C1Command.C1DockingTabPage _C1DockingTabPage2;
        private C1.Win.C1FlexGrid.C1FlexGrid _c1fg_sx_category;
        private C1.Win.C1FlexGrid.C1FlexGrid _c1fg_sx;
        private C1.Win.C1Command.C1DockingTabPage _C1DockingTabPage3;
        private C1.Win.C1FlexGrid.C1FlexGrid _c1fg_diag_category;
        private C1.Win.C1FlexGrid.C1FlexGrid _c1fg_diag;
        private C1.Win.C1Command.C1DockingTabPage _C1DockingTabPage4;
        private C1.Win.C1FlexGrid.C1FlexGrid _c1fg_treat;
        private C1.Win.C1FlexGrid.C1FlexGrid _c1fg_treat_category;
        private C1.Win.C1Command.C1DockingTabPage _C1DockingTabPage5;
        private System.Windows.Forms.Panel _Panel12;
        private System.Windows.Forms.Button _btn_medicine_add;
        private System.Windows.Forms.Label _lbl_admin;
        private System.Windows.Forms.TextBox _tbx_medicine_amount1;
        private System.Windows.Forms.ComboBox _cbbx_medicine_amount2;
        private System.Windows.Forms.Panel _pnl_medicine_amount_unit;
        private System.Windows.Forms.RadioButton _rbtn_unit_user;
        private System.Windows.Forms.RadioButton _rbtn_unit_drop;
        private System.Windows.Forms.RadioButton _rbtn_unit_packet;
        private System.Windows.Forms.RadioButton _rbtn_unit_TANNI;
        private System.Windows.Forms.RadioButton _rbtn_unit_count;
        private System.Windows.Forms.RadioButton _rbtn_unit_tablet;
        private System.Windows.Forms.RadioButton _rbtn_unit_mg;
        private System.Windows.Forms.RadioButton _rbtn_unit_ml;
        private System.Windows.Forms.TextBox _tbx_medicine_unit_user;
        private System.Windows.Forms.Label _lbl_amount;
        private System.Windows.Forms.TextBox _tbx_medicine_name;
        private System.Windows.Forms.Label _lbl_name;
        private System.Windows.Forms.Panel _Panel13;
        private System.Windows.Forms.Label _Label2;
        private System.Windows.Forms.Button _btn_medicine_detail;
        private System.Windows.Forms.Label _Label3;
        private System.Windows.Forms.Label _Label4;
        private System.Windows.Forms.Label _lbl_medicine_admin_dose;
        private System.Windows.Forms.Label _lbl_medicine_efficacy;
        private System.Windows.Forms.Label _Label23;
        private System.Windows.Forms.Label _Label24;
        private System.Windows.Forms.Button _btn_medicine_all;
        private System.Windows.Forms.Label _Label25;
        private System.Windows.Forms.TextBox _tbx_medicine_search;
        private System.Windows.Forms.ComboBox _cbbx_efficacy_type;
        private System.Windows.Forms.ComboBox _cbbx_medical_type;
        private C1.Win.C1FlexGrid.C1FlexGrid _c1fg_medicine_list;
        private System.Windows.Forms.Panel _pnl_admin_method;
        private System.Windows.Forms.RadioButton _rbtn_admin_IV;
        private System.Windows.Forms.RadioButton _rbtn_admin_IM;
        private System.Windows.Forms.RadioButton _rbtn_admin_ear;
        private System.Windows.Forms.RadioButton _rbtn_admin_nose;
        private System.Windows.Forms.RadioButton _rbtn_admin_eye;
        private System.Windows.Forms.RadioButton _rbtn_admin_PO;
        private System.Windows.Forms.RadioButton _rbtn_admin_SC;
        private System.Windows.Forms.RadioButton _rbtn_admin_IVH;
        private System.Windows.Forms.Label _Label26;
        private System.Windows.Forms.Panel _pnl_ps_set;
        private System.Windows.Forms.Button _btn_ps_set3;
        private System.Windows.Forms.Button _btn_ps_set1;
        private System.Windows.Forms.Button _btn_ps_set2;
        private System.Windows.Forms.RadioButton _rbtn_admin_external;
        private System.Windows.Forms.RadioButton _rbtn_admin_patch;
        private System.Windows.Forms.RadioButton _rbtn_admin_rectum;
        private System.Windows.Forms.RadioButton _rbtn_admin_inhalant;
        private System.Windows.Forms.RadioButton _rbtn_admin_user;
        private System.Windows.Forms.RadioButton _rbtn_admin_foreskin;
        private System.Windows.Forms.RadioButton _rbtn_admin_vagina;
        private System.Windows.Forms.TextBox _tbx_admin_user;
        private System.Windows.Forms.Button _btn_last_do_subject;
        private System.Windows.Forms.Button _btn_last_do_plan;
        private System.Windows.Forms.Button _btn_last_do_assessment;
        private System.Windows.Forms.Button _btn_last_do_objective;
        private System.Windows.Forms.Button _btn_last_do_all;
        private int _patientId;
        private int _soapId;
        private string _initialText;
        internal int returnValue;
        private global::System.Data.DataRow _sourceRow;
        internal bool isEdited;
        private System.Windows.Forms.RichTextBox _activeRichTextBox;
        private string _undoText;
        private int _undoSelectionStart;
        private const int EM_GETLINECOUNT = 186;
        private System.Windows.Forms.RichTextBox _measureRichTextBox;
        private const int EM_GETSCROLLPOS = 1245;
        private const int EM_SETSCROLLPOS = 1246;
        private readonly int _categoryCc;
        private readonly int _categorySx;
        private readonly int _categoryDiag;
        private readonly int _categoryTreat;
        private global::System.Data.DataTable _categoryTable;
        private global::System.Data.DataTable _phraseTable;
        private System.Windows.Forms.TextBox _activeTextBox;
        private System.Drawing.Point _caretPoint;
        private global::System.Data.DataTable _medicineTable;
        private string _lastSubjective;
        private string _lastObjective;
        private string _lastAssessment;
        private string _lastPlan;
        private int _medicineId;
        private int _medicalType;
        private int _efficacyType;
        private int _unitType;
        private int _adminType;
        private System.Drawing.Point _scrollPosition;
        private int _lineCount;
        private int _firstVisibleLine;
        private global::System.Data.DataTable _lastSoapTable;
        private System.Collections.Generic.List<string> _efficacyList;
        private string _searchText;
        [System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing) {
            try {
                if ((disposing && this.components != null)) {
                    this.components.Dispose();
                }
            }
            finally {
                base.Dispose(disposing);
            }
        }
        internal virtual System.Windows.Forms.Panel Panel1 {
            get {
                return this._Panel1;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._Panel1 = value;
            }
        }
        
        internal virtual System.Windows.Forms.Button btn_add {
            get {
                return this._btn_add;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                System.EventHandler clickHandler = new System.EventHandler(this.__n5feceb66ffc86f38d952786c);
                if ((this._btn_add != null)) {
                    this._btn_add.Click -= clickHandler;
                }
                this._btn_add = value;
                if ((this._btn_add != null)) {
                    this._btn_add.Click += clickHandler;
                }
            }
        }
        
        internal virtual System.Windows.Forms.Button btn_cancel {
            get {
                return this._btn_cancel;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                System.EventHandler clickHandler = new System.EventHandler(this.btn_cancel_Click);
                if ((this._btn_cancel != null)) {
                    this._btn_cancel.Click -= clickHandler;
                }
                this._btn_cancel = value;
                if ((this._btn_cancel != null)) {
                    this._btn_cancel.Click += clickHandler;
                }
            }
        }
        
        internal virtual System.Windows.Forms.GroupBox gbx_problemlist {
            get {
                return this._gbx_problemlist;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._gbx_problemlist = value;
            }
        }
        
        internal virtual System.Windows.Forms.TextBox tbx_subjective {
            get {
                return this._tbx_subjective;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._tbx_subjective = value;
            }
        }
        
        internal virtual System.Windows.Forms.TextBox tbx_objective {
            get {
                return this._tbx_objective;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._tbx_objective = value;
            }
        }
        
        internal virtual System.Windows.Forms.TextBox tbx_assessment {
            get {
                return this._tbx_assessment;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._tbx_assessment = value;
            }
        }
        
        internal virtual System.Windows.Forms.TextBox tbx_plan {
            get {
                return this._tbx_plan;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._tbx_plan = value;
            }
        }
        
        internal virtual System.Windows.Forms.Button btn_problem_add {
            get {
                return this._btn_problem_add;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._btn_problem_add = value;
            }
        }
        
        internal virtual System.Windows.Forms.Button btn_problem_do_last {
            get {
                return this._btn_problem_do_last;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._btn_problem_do_last = value;
            }
        }
        
        internal virtual System.Windows.Forms.Label Label6 {
            get {
                return this._Label6;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._Label6 = value;
            }
        }
        
        internal virtual System.Windows.Forms.Label Label5 {
            get {
                return this._Label5;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._Label5 = value;
            }
        }
        
        internal virtual System.Windows.Forms.TextBox tbx_problem_co {
            get {
                return this._tbx_problem_co;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._tbx_problem_co = value;
            }
        }
        
        internal virtual C1.Win.C1FlexGrid.C1FlexGrid c1fg_problem {
            get {
                return this._c1fg_problem;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._c1fg_problem = value;
            }
        }
        
        internal virtual System.Windows.Forms.TextBox tbx_bw {
            get {
                return this._tbx_bw;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                System.Windows.Forms.KeyPressEventHandler keyPressHandler = new System.Windows.Forms.KeyPressEventHandler(this.V);
                if ((this._tbx_bw != null)) {
                    this._tbx_bw.KeyPress -= keyPressHandler;
                }
                this._tbx_bw = value;
                if ((this._tbx_bw != null)) {
                    this._tbx_bw.KeyPress += keyPressHandler;
                }
            }
        }
        
        internal virtual System.Windows.Forms.Label Label7 {
            get {
                return this._Label7;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._Label7 = value;
            }
        }
        
        internal virtual System.Windows.Forms.TextBox tbx_bt {
            get {
                return this._tbx_bt;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                System.Windows.Forms.KeyPressEventHandler keyPressHandler = new System.Windows.Forms.KeyPressEventHandler(this.D);
                if ((this._tbx_bt != null)) {
                    this._tbx_bt.KeyPress -= keyPressHandler;
                }
                this._tbx_bt = value;
                if ((this._tbx_bt != null)) {
                    this._tbx_bt.KeyPress += keyPressHandler;
                }
            }
        }
        
        internal virtual System.Windows.Forms.Label Label8 {
            get {
                return this._Label8;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._Label8 = value;
            }
        }
        
        internal virtual System.Windows.Forms.Label Label9 {
            get {
                return this._Label9;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._Label9 = value;
            }
        }
        
        internal virtual System.Windows.Forms.Label Label10 {
            get {
                return this._Label10;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._Label10 = value;
            }
        }
        
        internal virtual System.Windows.Forms.TextBox tbx_r_rate {
            get {
                return this._tbx_r_rate;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                System.Windows.Forms.KeyPressEventHandler keyPressHandler = new System.Windows.Forms.KeyPressEventHandler(this.__ne7f6c011776e8db7cd330b54);
                if ((this._tbx_r_rate != null)) {
                    this._tbx_r_rate.KeyPress -= keyPressHandler;
                }
                this._tbx_r_rate = value;
                if ((this._tbx_r_rate != null)) {
                    this._tbx_r_rate.KeyPress += keyPressHandler;
                }
            }
        }
        
        internal virtual System.Windows.Forms.TextBox tbx_p_rate {
            get {
                return this._tbx_p_rate;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                System.Windows.Forms.KeyPressEventHandler keyPressHandler = new System.Windows.Forms.KeyPressEventHandler(this.R);
                if ((this._tbx_p_rate != null)) {
                    this._tbx_p_rate.KeyPress -= keyPressHandler;
                }
                this._tbx_p_rate = value;
                if ((this._tbx_p_rate != null)) {
                    this._tbx_p_rate.KeyPress += keyPressHandler;
                }
            }
        }
        
        internal virtual System.Windows.Forms.Label Label11 {
            get {
                return this._Label11;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._Label11 = value;
            }
        }
        
        internal virtual System.Windows.Forms.Label Label12 {
            get {
                return this._Label12;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._Label12 = value;
            }
        }
        
        internal virtual System.Windows.Forms.Label Label13 {
            get {
                return this._Label13;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._Label13 = value;
            }
        }
        
        internal virtual System.Windows.Forms.Label Label14 {
            get {
                return this._Label14;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._Label14 = value;
            }
        }
        
        internal virtual System.Windows.Forms.Panel Panel4 {
            get {
                return this._Panel4;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._Panel4 = value;
            }
        }
        
        internal virtual System.Windows.Forms.Panel Panel5 {
            get {
                return this._Panel5;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._Panel5 = value;
            }
        }
        
        internal virtual System.Windows.Forms.Label Label17 {
            get {
                return this._Label17;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._Label17 = value;
            }
        }
        
        internal virtual System.Windows.Forms.Label Label18 {
            get {
                return this._Label18;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._Label18 = value;
            }
        }
        
        internal virtual System.Windows.Forms.Panel Panel2 {
            get {
                return this._Panel2;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._Panel2 = value;
            }
        }
        
        internal virtual System.Windows.Forms.Panel Panel3 {
            get {
                return this._Panel3;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._Panel3 = value;
            }
        }
        
        internal virtual System.Windows.Forms.Label Label15 {
            get {
                return this._Label15;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._Label15 = value;
            }
        }
        
        internal virtual System.Windows.Forms.Label Label16 {
            get {
                return this._Label16;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._Label16 = value;
            }
        }
        
        internal virtual System.Windows.Forms.Panel Panel6 {
            get {
                return this._Panel6;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._Panel6 = value;
            }
        }
        
        internal virtual System.Windows.Forms.Panel Panel7 {
            get {
                return this._Panel7;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._Panel7 = value;
            }
        }
        
        internal virtual System.Windows.Forms.Label Label19 {
            get {
                return this._Label19;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._Label19 = value;
            }
        }
        
        internal virtual System.Windows.Forms.Label Label20 {
            get {
                return this._Label20;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._Label20 = value;
            }
        }
        
        internal virtual System.Windows.Forms.Panel Panel8 {
            get {
                return this._Panel8;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._Panel8 = value;
            }
        }
        
        internal virtual System.Windows.Forms.Panel Panel9 {
            get {
                return this._Panel9;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._Panel9 = value;
            }
        }
        
        internal virtual System.Windows.Forms.Label Label21 {
            get {
                return this._Label21;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._Label21 = value;
            }
        }
        
        internal virtual System.Windows.Forms.Label Label22 {
            get {
                return this._Label22;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._Label22 = value;
            }
        }
        
        internal virtual System.Windows.Forms.Label Label1 {
            get {
                return this._Label1;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._Label1 = value;
            }
        }
        
        internal virtual System.Windows.Forms.ComboBox cbbx_doctor_name {
            get {
                return this._cbbx_doctor_name;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                System.Windows.Forms.KeyPressEventHandler keyPressHandler = new System.Windows.Forms.KeyPressEventHandler(this.T);
                if ((this._cbbx_doctor_name != null)) {
                    this._cbbx_doctor_name.KeyPress -= keyPressHandler;
                }
                this._cbbx_doctor_name = value;
                if ((this._cbbx_doctor_name != null)) {
                    this._cbbx_doctor_name.KeyPress += keyPressHandler;
                }
            }
        }
        
        internal virtual System.Windows.Forms.Button btn_edit {
            get {
                return this._btn_edit;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                System.EventHandler clickHandler = new System.EventHandler(this.__n4e07408562bedb8b60ce05c1);
                if ((this._btn_edit != null)) {
                    this._btn_edit.Click -= clickHandler;
                }
                this._btn_edit = value;
                if ((this._btn_edit != null)) {
                    this._btn_edit.Click += clickHandler;
                }
            }
        }
        
        internal virtual System.Windows.Forms.Panel Panel11 {
            get {
                return this._Panel11;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._Panel11 = value;
            }
        }
        
        internal virtual System.Windows.Forms.Panel Panel10 {
            get {
                return this._Panel10;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._Panel10 = value;
            }
        }
        
        internal virtual System.Windows.Forms.RichTextBox rtbx_objective {
            get {
                return this._rtbx_objective;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                System.EventHandler vScrollHandler = new System.EventHandler(this.F5);
                System.EventHandler textChangedHandler = new System.EventHandler(this.FU);
                System.EventHandler leaveHandler = new System.EventHandler(this.RichTextBox_Leave);
                System.ComponentModel.CancelEventHandler validatingHandler = new System.ComponentModel.CancelEventHandler(this.RichTextBox_Validating);
                System.EventHandler enterHandler = new System.EventHandler(this.RichTextBox_Enter);
                if ((this._rtbx_objective != null)) {
                    this._rtbx_objective.VScroll -= vScrollHandler;
                    this._rtbx_objective.TextChanged -= textChangedHandler;
                    this._rtbx_objective.Leave -= leaveHandler;
                    this._rtbx_objective.Validating -= validatingHandler;
                    this._rtbx_objective.Enter -= enterHandler;
                }
                this._rtbx_objective = value;
                if ((this._rtbx_objective != null)) {
                    this._rtbx_objective.VScroll += vScrollHandler;
                    this._rtbx_objective.TextChanged += textChangedHandler;
                    this._rtbx_objective.Leave += leaveHandler;
                    this._rtbx_objective.Validating += validatingHandler;
                    this._rtbx_objective.Enter += enterHandler;
                }
            }
        }
        
        internal virtual C1.Win.C1Input.C1TextBox c1tbx_objective {
            get {
                return this._c1tbx_objective;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._c1tbx_objective = value;
            }
        }
        
        internal virtual System.Windows.Forms.RichTextBox rtbx_objective_line_num {
            get {
                return this._rtbx_objective_line_num;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                System.EventHandler enterHandler = new System.EventHandler(this.Fo);
                if ((this._rtbx_objective_line_num != null)) {
                    this._rtbx_objective_line_num.Enter -= enterHandler;
                }
                this._rtbx_objective_line_num = value;
                if ((this._rtbx_objective_line_num != null)) {
                    this._rtbx_objective_line_num.Enter += enterHandler;
                }
            }
        }
        
        internal virtual System.Windows.Forms.Button btn_undo_subject {
            get {
                return this._btn_undo_subject;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                System.Windows.Forms.PaintEventHandler paintHandler = new System.Windows.Forms.PaintEventHandler(this.UndoButton_Paint);
                System.EventHandler clickHandler = new System.EventHandler(this.Fn);
                if ((this._btn_undo_subject != null)) {
                    this._btn_undo_subject.Paint -= paintHandler;
                    this._btn_undo_subject.Click -= clickHandler;
                }
                this._btn_undo_subject = value;
                if ((this._btn_undo_subject != null)) {
                    this._btn_undo_subject.Paint += paintHandler;
                    this._btn_undo_subject.Click += clickHandler;
                }
            }
        }
        
        internal virtual System.Windows.Forms.Button btn_undo_plan {
            get {
                return this._btn_undo_plan;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                System.Windows.Forms.PaintEventHandler paintHandler = new System.Windows.Forms.PaintEventHandler(this.UndoButton_Paint);
                System.EventHandler clickHandler = new System.EventHandler(this.FC);
                if ((this._btn_undo_plan != null)) {
                    this._btn_undo_plan.Paint -= paintHandler;
                    this._btn_undo_plan.Click -= clickHandler;
                }
                this._btn_undo_plan = value;
                if ((this._btn_undo_plan != null)) {
                    this._btn_undo_plan.Paint += paintHandler;
                    this._btn_undo_plan.Click += clickHandler;
                }
            }
        }
        
        internal virtual System.Windows.Forms.Button btn_undo_assessment {
            get {
                return this._btn_undo_assessment;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                System.Windows.Forms.PaintEventHandler paintHandler = new System.Windows.Forms.PaintEventHandler(this.UndoButton_Paint);
                System.EventHandler clickHandler = new System.EventHandler(this.Ff);
                if ((this._btn_undo_assessment != null)) {
                    this._btn_undo_assessment.Paint -= paintHandler;
                    this._btn_undo_assessment.Click -= clickHandler;
                }
                this._btn_undo_assessment = value;
                if ((this._btn_undo_assessment != null)) {
                    this._btn_undo_assessment.Paint += paintHandler;
                    this._btn_undo_assessment.Click += clickHandler;
                }
            }
        }
        
        internal virtual System.Windows.Forms.Button btn_undo_objective {
            get {
                return this._btn_undo_objective;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                System.Windows.Forms.PaintEventHandler paintHandler = new System.Windows.Forms.PaintEventHandler(this.UndoButton_Paint);
                System.EventHandler clickHandler = new System.EventHandler(this.Fk);
                if ((this._btn_undo_objective != null)) {
                    this._btn_undo_objective.Paint -= paintHandler;
                    this._btn_undo_objective.Click -= clickHandler;
                }
                this._btn_undo_objective = value;
                if ((this._btn_undo_objective != null)) {
                    this._btn_undo_objective.Paint += paintHandler;
                    this._btn_undo_objective.Click += clickHandler;
                }
            }
        }
        
        internal virtual System.Windows.Forms.Panel pnl_ekarte_input {
            get {
                return this._pnl_ekarte_input;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._pnl_ekarte_input = value;
            }
        }
        
        internal virtual C1.Win.C1Command.C1DockingTab C1DockingTab1 {
            get {
                return this._C1DockingTab1;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._C1DockingTab1 = value;
            }
        }
        
        internal virtual C1.Win.C1Command.C1DockingTabPage C1DockingTabPage1 {
            get {
                return this._C1DockingTabPage1;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._C1DockingTabPage1 = value;
            }
        }
        
        internal virtual C1.Win.C1FlexGrid.C1FlexGrid c1fg_cc_category {
            get {
                return this._c1fg_cc_category;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._c1fg_cc_category = value;
            }
        }
        
        internal virtual C1.Win.C1FlexGrid.C1FlexGrid c1fg_cc {
            get {
                return this._c1fg_cc;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._c1fg_cc = value;
            }
        }
        
        internal virtual C1.Win.C1Command.C1DockingTabPage C1DockingTabPage2 {
            get {
                return this._C1DockingTabPage2;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._C1DockingTabPage2 = value;
            }
        }
        
        internal virtual C1.Win.C1FlexGrid.C1FlexGrid c1fg_sx_category {
            get {
                return this._c1fg_sx_category;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._c1fg_sx_category = value;
            }
        }
        
        internal virtual C1.Win.C1FlexGrid.C1FlexGrid c1fg_sx {
            get {
                return this._c1fg_sx;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._c1fg_sx = value;
            }
        }
        
        internal virtual C1.Win.C1Command.C1DockingTabPage C1DockingTabPage3 {
            get {
                return this._C1DockingTabPage3;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._C1DockingTabPage3 = value;
            }
        }
        
        internal virtual C1.Win.C1FlexGrid.C1FlexGrid c1fg_diag_category {
            get {
                return this._c1fg_diag_category;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._c1fg_diag_category = value;
            }
        }
        
        internal virtual C1.Win.C1FlexGrid.C1FlexGrid c1fg_diag {
            get {
                return this._c1fg_diag;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._c1fg_diag = value;
            }
        }
        
        internal virtual C1.Win.C1Command.C1DockingTabPage C1DockingTabPage4 {
            get {
                return this._C1DockingTabPage4;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._C1DockingTabPage4 = value;
            }
        }
        
        internal virtual C1.Win.C1FlexGrid.C1FlexGrid c1fg_treat {
            get {
                return this._c1fg_treat;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._c1fg_treat = value;
            }
        }
        
        internal virtual C1.Win.C1FlexGrid.C1FlexGrid c1fg_treat_category {
            get {
                return this._c1fg_treat_category;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._c1fg_treat_category = value;
            }
        }
        
        internal virtual C1.Win.C1Command.C1DockingTabPage C1DockingTabPage5 {
            get {
                return this._C1DockingTabPage5;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._C1DockingTabPage5 = value;
            }
        }
        
        internal virtual System.Windows.Forms.Panel Panel12 {
            get {
                return this._Panel12;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._Panel12 = value;
            }
        }
        
        internal virtual System.Windows.Forms.Button btn_medicine_add {
            get {
                return this._btn_medicine_add;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                System.EventHandler clickHandler = new System.EventHandler(this.FY);
                if ((this._btn_medicine_add != null)) {
                    this._btn_medicine_add.Click -= clickHandler;
                }
                this._btn_medicine_add = value;
                if ((this._btn_medicine_add != null)) {
                    this._btn_medicine_add.Click += clickHandler;
                }
            }
        }
        
        internal virtual System.Windows.Forms.Label lbl_admin {
            get {
                return this._lbl_admin;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._lbl_admin = value;
            }
        }
        
        internal virtual System.Windows.Forms.TextBox tbx_medicine_amount1 {
            get {
                return this._tbx_medicine_amount1;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                System.Windows.Forms.KeyPressEventHandler keyPressHandler = new System.Windows.Forms.KeyPressEventHandler(this.A);
                System.EventHandler textChangedHandler = new System.EventHandler(this.gK);
                if ((this._tbx_medicine_amount1 != null)) {
                    this._tbx_medicine_amount1.KeyPress -= keyPressHandler;
                    this._tbx_medicine_amount1.TextChanged -= textChangedHandler;
                }
                this._tbx_medicine_amount1 = value;
                if ((this._tbx_medicine_amount1 != null)) {
                    this._tbx_medicine_amount1.KeyPress += keyPressHandler;
                    this._tbx_medicine_amount1.TextChanged += textChangedHandler;
                }
            }
        }
        
        internal virtual System.Windows.Forms.ComboBox cbbx_medicine_amount2 {
            get {
                return this._cbbx_medicine_amount2;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                System.Windows.Forms.KeyPressEventHandler keyPressHandler = new System.Windows.Forms.KeyPressEventHandler(this.j);
                if ((this._cbbx_medicine_amount2 != null)) {
                    this._cbbx_medicine_amount2.KeyPress -= keyPressHandler;
                }
                this._cbbx_medicine_amount2 = value;
                if ((this._cbbx_medicine_amount2 != null)) {
                    this._cbbx_medicine_amount2.KeyPress += keyPressHandler;
                }
            }
        }
        
        internal virtual System.Windows.Forms.Panel pnl_medicine_amount_unit {
            get {
                return this._pnl_medicine_amount_unit;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._pnl_medicine_amount_unit = value;
            }
        }
        
        internal virtual System.Windows.Forms.RadioButton rbtn_unit_user {
            get {
                return this._rbtn_unit_user;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                System.EventHandler clickHandler = new System.EventHandler(this.gq);
                System.EventHandler checkedChangedHandler = new System.EventHandler(this.gz);
                if ((this._rbtn_unit_user != null)) {
                    this._rbtn_unit_user.Click -= clickHandler;
                    this._rbtn_unit_user.CheckedChanged -= checkedChangedHandler;
                }
                this._rbtn_unit_user = value;
                if ((this._rbtn_unit_user != null)) {
                    this._rbtn_unit_user.Click += clickHandler;
                    this._rbtn_unit_user.CheckedChanged += checkedChangedHandler;
                }
            }
        }
        
        internal virtual System.Windows.Forms.RadioButton rbtn_unit_drop {
            get {
                return this._rbtn_unit_drop;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._rbtn_unit_drop = value;
            }
        }
        
        internal virtual System.Windows.Forms.RadioButton rbtn_unit_packet {
            get {
                return this._rbtn_unit_packet;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._rbtn_unit_packet = value;
            }
        }
        
        internal virtual System.Windows.Forms.RadioButton rbtn_unit_TANNI {
            get {
                return this._rbtn_unit_TANNI;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._rbtn_unit_TANNI = value;
            }
        }
        
        internal virtual System.Windows.Forms.RadioButton rbtn_unit_count {
            get {
                return this._rbtn_unit_count;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._rbtn_unit_count = value;
            }
        }
        
        internal virtual System.Windows.Forms.RadioButton rbtn_unit_tablet {
            get {
                return this._rbtn_unit_tablet;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._rbtn_unit_tablet = value;
            }
        }
        
        internal virtual System.Windows.Forms.RadioButton rbtn_unit_mg {
            get {
                return this._rbtn_unit_mg;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._rbtn_unit_mg = value;
            }
        }
        
        internal virtual System.Windows.Forms.RadioButton rbtn_unit_ml {
            get {
                return this._rbtn_unit_ml;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._rbtn_unit_ml = value;
            }
        }
        
        internal virtual System.Windows.Forms.TextBox tbx_medicine_unit_user {
            get {
                return this._tbx_medicine_unit_user;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._tbx_medicine_unit_user = value;
            }
        }
        
        internal virtual System.Windows.Forms.Label lbl_amount {
            get {
                return this._lbl_amount;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._lbl_amount = value;
            }
        }
        
        internal virtual System.Windows.Forms.TextBox tbx_medicine_name {
            get {
                return this._tbx_medicine_name;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._tbx_medicine_name = value;
            }
        }
        
        internal virtual System.Windows.Forms.Label lbl_name {
            get {
                return this._lbl_name;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._lbl_name = value;
            }
        }
        
        internal virtual System.Windows.Forms.Panel Panel13 {
            get {
                return this._Panel13;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._Panel13 = value;
            }
        }
        
        internal virtual System.Windows.Forms.Label Label2 {
            get {
                return this._Label2;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._Label2 = value;
            }
        }
        
        internal virtual System.Windows.Forms.Button btn_medicine_detail {
            get {
                return this._btn_medicine_detail;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                System.EventHandler clickHandler = new System.EventHandler(this.gr);
                if ((this._btn_medicine_detail != null)) {
                    this._btn_medicine_detail.Click -= clickHandler;
                }
                this._btn_medicine_detail = value;
                if ((this._btn_medicine_detail != null)) {
                    this._btn_medicine_detail.Click += clickHandler;
                }
            }
        }
        
        internal virtual System.Windows.Forms.Label Label3 {
            get {
                return this._Label3;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._Label3 = value;
            }
        }
        
        internal virtual System.Windows.Forms.Label Label4 {
            get {
                return this._Label4;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._Label4 = value;
            }
        }
        
        internal virtual System.Windows.Forms.Label lbl_medicine_admin_dose {
            get {
                return this._lbl_medicine_admin_dose;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._lbl_medicine_admin_dose = value;
            }
        }
        
        internal virtual System.Windows.Forms.Label lbl_medicine_efficacy {
            get {
                return this._lbl_medicine_efficacy;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._lbl_medicine_efficacy = value;
            }
        }
        
        internal virtual System.Windows.Forms.Label Label23 {
            get {
                return this._Label23;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._Label23 = value;
            }
        }
        
        internal virtual System.Windows.Forms.Label Label24 {
            get {
                return this._Label24;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._Label24 = value;
            }
        }
        
        internal virtual System.Windows.Forms.Button btn_medicine_all {
            get {
                return this._btn_medicine_all;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                System.EventHandler clickHandler = new System.EventHandler(this.gH);
                if ((this._btn_medicine_all != null)) {
                    this._btn_medicine_all.Click -= clickHandler;
                }
                this._btn_medicine_all = value;
                if ((this._btn_medicine_all != null)) {
                    this._btn_medicine_all.Click += clickHandler;
                }
            }
        }
        
        internal virtual System.Windows.Forms.Label Label25 {
            get {
                return this._Label25;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._Label25 = value;
            }
        }
        
        internal virtual System.Windows.Forms.TextBox tbx_medicine_search {
            get {
                return this._tbx_medicine_search;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                System.EventHandler textChangedHandler = new System.EventHandler(this.xZ);
                if ((this._tbx_medicine_search != null)) {
                    this._tbx_medicine_search.TextChanged -= textChangedHandler;
                }
                this._tbx_medicine_search = value;
                if ((this._tbx_medicine_search != null)) {
                    this._tbx_medicine_search.TextChanged += textChangedHandler;
                }
            }
        }
        
        internal virtual System.Windows.Forms.ComboBox cbbx_efficacy_type {
            get {
                return this._cbbx_efficacy_type;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                System.EventHandler selectedIndexChangedHandler = new System.EventHandler(this.cbbx_efficacy_type_SelectedIndexChanged);
                if ((this._cbbx_efficacy_type != null)) {
                    this._cbbx_efficacy_type.SelectedIndexChanged -= selectedIndexChangedHandler;
                }
                this._cbbx_efficacy_type = value;
                if ((this._cbbx_efficacy_type != null)) {
                    this._cbbx_efficacy_type.SelectedIndexChanged += selectedIndexChangedHandler;
                }
            }
        }
        
        internal virtual System.Windows.Forms.ComboBox cbbx_medical_type {
            get {
                return this._cbbx_medical_type;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                System.EventHandler selectedIndexChangedHandler = new System.EventHandler(this.gv);
                if ((this._cbbx_medical_type != null)) {
                    this._cbbx_medical_type.SelectedIndexChanged -= selectedIndexChangedHandler;
                }
                this._cbbx_medical_type = value;
                if ((this._cbbx_medical_type != null)) {
                    this._cbbx_medical_type.SelectedIndexChanged += selectedIndexChangedHandler;
                }
            }
        }
        
        internal virtual C1.Win.C1FlexGrid.C1FlexGrid c1fg_medicine_list {
            get {
                return this._c1fg_medicine_list;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                System.EventHandler enterHandler = new System.EventHandler(this.gW);
                System.EventHandler selChangeHandler = new System.EventHandler(this.FI);
                System.EventHandler doubleClickHandler = new System.EventHandler(this.FZ);
                System.EventHandler leaveHandler = new System.EventHandler(this.Fp);
                if ((this._c1fg_medicine_list != null)) {
                    this._c1fg_medicine_list.Enter -= enterHandler;
                    this._c1fg_medicine_list.SelChange -= selChangeHandler;
                    this._c1fg_medicine_list.DoubleClick -= doubleClickHandler;
                    this._c1fg_medicine_list.Leave -= leaveHandler;
                }
                this._c1fg_medicine_list = value;
                if ((this._c1fg_medicine_list != null)) {
                    this._c1fg_medicine_list.Enter += enterHandler;
                    this._c1fg_medicine_list.SelChange += selChangeHandler;
                    this._c1fg_medicine_list.DoubleClick += doubleClickHandler;
                    this._c1fg_medicine_list.Leave += leaveHandler;
                }
            }
        }
        
        internal virtual System.Windows.Forms.Panel pnl_admin_method {
            get {
                return this._pnl_admin_method;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._pnl_admin_method = value;
            }
        }
        
        internal virtual System.Windows.Forms.RadioButton rbtn_admin_IV {
            get {
                return this._rbtn_admin_IV;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._rbtn_admin_IV = value;
            }
        }
        
        internal virtual System.Windows.Forms.RadioButton rbtn_admin_IM {
            get {
                return this._rbtn_admin_IM;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._rbtn_admin_IM = value;
            }
        }
        
        internal virtual System.Windows.Forms.RadioButton rbtn_admin_ear {
            get {
                return this._rbtn_admin_ear;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._rbtn_admin_ear = value;
            }
        }
        
        internal virtual System.Windows.Forms.RadioButton rbtn_admin_nose {
            get {
                return this._rbtn_admin_nose;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._rbtn_admin_nose = value;
            }
        }
        
        internal virtual System.Windows.Forms.RadioButton rbtn_admin_eye {
            get {
                return this._rbtn_admin_eye;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._rbtn_admin_eye = value;
            }
        }
        
        internal virtual System.Windows.Forms.RadioButton rbtn_admin_PO {
            get {
                return this._rbtn_admin_PO;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._rbtn_admin_PO = value;
            }
        }
        
        internal virtual System.Windows.Forms.RadioButton rbtn_admin_SC {
            get {
                return this._rbtn_admin_SC;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._rbtn_admin_SC = value;
            }
        }
        
        internal virtual System.Windows.Forms.RadioButton rbtn_admin_IVH {
            get {
                return this._rbtn_admin_IVH;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._rbtn_admin_IVH = value;
            }
        }
        
        internal virtual System.Windows.Forms.Label Label26 {
            get {
                return this._Label26;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._Label26 = value;
            }
        }
        
        internal virtual System.Windows.Forms.Panel pnl_ps_set {
            get {
                return this._pnl_ps_set;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._pnl_ps_set = value;
            }
        }
        
        internal virtual System.Windows.Forms.Button btn_ps_set3 {
            get {
                return this._btn_ps_set3;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                System.EventHandler clickHandler = new System.EventHandler(this.gE);
                if ((this._btn_ps_set3 != null)) {
                    this._btn_ps_set3.Click -= clickHandler;
                }
                this._btn_ps_set3 = value;
                if ((this._btn_ps_set3 != null)) {
                    this._btn_ps_set3.Click += clickHandler;
                }
            }
        }
        
        internal virtual System.Windows.Forms.Button btn_ps_set1 {
            get {
                return this._btn_ps_set1;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                System.EventHandler clickHandler = new System.EventHandler(this.gt);
                if ((this._btn_ps_set1 != null)) {
                    this._btn_ps_set1.Click -= clickHandler;
                }
                this._btn_ps_set1 = value;
                if ((this._btn_ps_set1 != null)) {
                    this._btn_ps_set1.Click += clickHandler;
                }
            }
        }
        
        internal virtual System.Windows.Forms.Button btn_ps_set2 {
            get {
                return this._btn_ps_set2;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                System.EventHandler clickHandler = new System.EventHandler(this.gM);
                if ((this._btn_ps_set2 != null)) {
                    this._btn_ps_set2.Click -= clickHandler;
                }
                this._btn_ps_set2 = value;
                if ((this._btn_ps_set2 != null)) {
                    this._btn_ps_set2.Click += clickHandler;
                }
            }
        }
        
        internal virtual System.Windows.Forms.RadioButton rbtn_admin_external {
            get {
                return this._rbtn_admin_external;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._rbtn_admin_external = value;
            }
        }
        
        internal virtual System.Windows.Forms.RadioButton rbtn_admin_patch {
            get {
                return this._rbtn_admin_patch;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._rbtn_admin_patch = value;
            }
        }
        
        internal virtual System.Windows.Forms.RadioButton rbtn_admin_rectum {
            get {
                return this._rbtn_admin_rectum;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._rbtn_admin_rectum = value;
            }
        }
        
        internal virtual System.Windows.Forms.RadioButton rbtn_admin_inhalant {
            get {
                return this._rbtn_admin_inhalant;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._rbtn_admin_inhalant = value;
            }
        }
        
        internal virtual System.Windows.Forms.RadioButton rbtn_admin_user {
            get {
                return this._rbtn_admin_user;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                System.EventHandler clickHandler = new System.EventHandler(this.g1);
                System.EventHandler checkedChangedHandler = new System.EventHandler(this.gy);
                if ((this._rbtn_admin_user != null)) {
                    this._rbtn_admin_user.Click -= clickHandler;
                    this._rbtn_admin_user.CheckedChanged -= checkedChangedHandler;
                }
                this._rbtn_admin_user = value;
                if ((this._rbtn_admin_user != null)) {
                    this._rbtn_admin_user.Click += clickHandler;
                    this._rbtn_admin_user.CheckedChanged += checkedChangedHandler;
                }
            }
        }
        
        internal virtual System.Windows.Forms.RadioButton rbtn_admin_foreskin {
            get {
                return this._rbtn_admin_foreskin;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._rbtn_admin_foreskin = value;
            }
        }
        
        internal virtual System.Windows.Forms.RadioButton rbtn_admin_vagina {
            get {
                return this._rbtn_admin_vagina;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._rbtn_admin_vagina = value;
            }
        }
        
        internal virtual System.Windows.Forms.TextBox tbx_admin_user {
            get {
                return this._tbx_admin_user;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                this._tbx_admin_user = value;
            }
        }
        
        internal virtual System.Windows.Forms.Button btn_last_do_subject {
            get {
                return this._btn_last_do_subject;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                System.Windows.Forms.PaintEventHandler paintHandler = new System.Windows.Forms.PaintEventHandler(this.LastDoButton_Paint);
                System.EventHandler clickHandler = new System.EventHandler(this.F4);
                if ((this._btn_last_do_subject != null)) {
                    this._btn_last_do_subject.Paint -= paintHandler;
                    this._btn_last_do_subject.Click -= clickHandler;
                }
                this._btn_last_do_subject = value;
                if ((this._btn_last_do_subject != null)) {
                    this._btn_last_do_subject.Paint += paintHandler;
                    this._btn_last_do_subject.Click += clickHandler;
                }
            }
        }
        
        internal virtual System.Windows.Forms.Button btn_last_do_plan {
            get {
                return this._btn_last_do_plan;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                System.Windows.Forms.PaintEventHandler paintHandler = new System.Windows.Forms.PaintEventHandler(this.LastDoButton_Paint);
                System.EventHandler clickHandler = new System.EventHandler(this.Fu);
                if ((this._btn_last_do_plan != null)) {
                    this._btn_last_do_plan.Paint -= paintHandler;
                    this._btn_last_do_plan.Click -= clickHandler;
                }
                this._btn_last_do_plan = value;
                if ((this._btn_last_do_plan != null)) {
                    this._btn_last_do_plan.Paint += paintHandler;
                    this._btn_last_do_plan.Click += clickHandler;
                }
            }
        }
        
        internal virtual System.Windows.Forms.Button btn_last_do_assessment {
            get {
                return this._btn_last_do_assessment;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                System.Windows.Forms.PaintEventHandler paintHandler = new System.Windows.Forms.PaintEventHandler(this.LastDoButton_Paint);
                System.EventHandler clickHandler = new System.EventHandler(this.Fl);
                if ((this._btn_last_do_assessment != null)) {
                    this._btn_last_do_assessment.Paint -= paintHandler;
                    this._btn_last_do_assessment.Click -= clickHandler;
                }
                this._btn_last_do_assessment = value;
                if ((this._btn_last_do_assessment != null)) {
                    this._btn_last_do_assessment.Paint += paintHandler;
                    this._btn_last_do_assessment.Click += clickHandler;
                }
            }
        }
        
        internal virtual System.Windows.Forms.Button btn_last_do_objective {
            get {
                return this._btn_last_do_objective;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                System.Windows.Forms.PaintEventHandler paintHandler = new System.Windows.Forms.PaintEventHandler(this.LastDoButton_Paint);
                System.EventHandler clickHandler = new System.EventHandler(this.Fi);
                if ((this._btn_last_do_objective != null)) {
                    this._btn_last_do_objective.Paint -= paintHandler;
                    this._btn_last_do_objective.Click -= clickHandler;
                }
                this._btn_last_do_objective = value;
                if ((this._btn_last_do_objective != null)) {
                    this._btn_last_do_objective.Paint += paintHandler;
                    this._btn_last_do_objective.Click += clickHandler;
                }
            }
        }
        
        internal virtual System.Windows.Forms.Button btn_last_do_all {
            get {
                return this._btn_last_do_all;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set {
                System.EventHandler clickHandler = new System.EventHandler(this.Fm);
                if ((this._btn_last_do_all != null)) {
                    this._btn_last_do_all.Click -= clickHandler;
                }
                this._btn_last_do_all = value;
                if ((this._btn_last_do_all != null)) {
                    this._btn_last_do_all.Click += clickHandler;
                }
            }
        }
        
        private void DialogEkarteSOAPAddEdit_Load(object sender, System.EventArgs e) {
            this.LoadPhraseCategories();
            this.wct();
            this.wcp();
        }
        
        private void btn_cancel_Click(object sender, System.EventArgs e) {
            this.DialogResult = System.Windows.Forms.DialogResult.Cancel;
        }
        
        private void RichTextBox_Enter(object sender, System.EventArgs e) {
            if ((this._activeTextBox != null)) {
                this._activeTextBox.BackColor = System.Drawing.SystemColors.Window;
                this._activeTextBox = null;
            }
            this._activeRichTextBox = ((System.Windows.Forms.RichTextBox)(sender));
            this._activeRichTextBox.BackColor = System.Drawing.Color.LemonChiffon;
            global::w.EtcFunction.GetClientLocation(this._activeRichTextBox);
            this._undoText = this._activeRichTextBox.Text;
            this._undoSelectionStart = this._activeRichTextBox.SelectionStart;
        }
        
        private void RichTextBox_Validating(object sender, System.ComponentModel.CancelEventArgs e) {
            this._caretPoint = global::w.EtcFunction.GetCaretPosition();
        }
        
        private void RichTextBox_Leave(object sender, System.EventArgs e) {
            this._activeRichTextBox = ((System.Windows.Forms.RichTextBox)(sender));
            this._activeRichTextBox.BackColor = System.Drawing.SystemColors.Window;
            global::w.EtcFunction.HideCaretOnLeave(this._activeRichTextBox);
        }
        
        private int GetLineCount(string text) {
            this._measureRichTextBox.Text = text;
            int lineCount = SendMessage(this._measureRichTextBox.Handle, DialogEkarteSOAPAddEdit.EM_GETLINECOUNT, 0, 0);
            return lineCount;
        }
        
        private void LoadPhraseTables() {
            try {
                System.Data.SqlClient.SqlConnection connection = new System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString2);
                try {
                    connection.Open();
                    System.Data.SqlClient.SqlCommand command = connection.CreateCommand();
                    command.CommandText = ((string)global::g.kk.ypv() + global::w.ac.wz + (string)global::g.kk.ytf() + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(this._categoryCc)
                                        + (string)global::g.kk.ypo() + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(this._categorySx) + (string)global::g.kk.ypo() + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(this._categoryDiag) + (string)global::g.kk.ypo() + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(this._categoryTreat) + (string)global::g.kk.ytg());
                    this._categoryTable.Load(command.ExecuteReader());
                    command.CommandText = ((string)global::g.kk.ypv() + global::w.ac.wz + (string)global::g.kk.yth() + global::w.ac.wq + (string)global::g.kk.yti() + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(this._categoryCc)
                                        + (string)global::g.kk.ypo() + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(this._categorySx) + (string)global::g.kk.ypo() + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(this._categoryDiag) + (string)global::g.kk.ypo() + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(this._categoryTreat) + (string)global::g.kk.ytg());
                    this._phraseTable.Load(command.ExecuteReader());
                }
                finally {
                    if ((connection != null)) {
                        connection.Dispose();
                    }
                }
            }
            catch (System.Exception) {
            }
        }
        
        private void FillCategoryGrid(C1.Win.C1FlexGrid.C1FlexGrid grid, int category) {
            grid.Row = -1;
            for (int row = (grid.Rows.Count - 1); (row >= grid.Rows.Fixed); row = (row + -1)) {
                grid.RemoveItem();
            }
            System.Data.DataRow[] rows = this._categoryTable.Select(((string)global::g.kk.ysu() + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(category)), (string)global::g.kk.ytc());
            int index = 0;
            for (; (index < rows.Length); index = (index + 1)) {
                System.Data.DataRow dataRow = rows[index];
                grid.AddItem(new object[] {
                            dataRow[(string)global::g.kk.ytd()],
                            dataRow[(string)global::g.kk.yte()]});
            }
        }
        
        private void FillPhraseGrid(C1.Win.C1FlexGrid.C1FlexGrid grid, int category, int subCategory) {
            grid.BeginUpdate();
            grid.Row = -1;
            for (int row = (grid.Rows.Count - 1); (row >= grid.Rows.Fixed); row = (row + -1)) {
                grid.RemoveItem();
            }
            grid.EndUpdate();
            grid.BeginUpdate();
            System.Data.DataRow[] rows;
            if ((subCategory != 99)) {
                rows = this._phraseTable.Select(((string)global::g.kk.ysu() + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(category) + (string)global::g.kk.ysv() + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(subCategory)), (string)global::g.kk.ysw());
            }
            else {
                rows = this._phraseTable.Select(((string)global::g.kk.ysu() + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(category) + (string)global::g.kk.ysx()), (string)global::g.kk.ysy());
            }
            int index = 0;
            for (; (index < rows.Length); index = (index + 1)) {
                System.Data.DataRow dataRow = rows[index];
                int phraseId = Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(dataRow[(string)global::g.kk.ysz()]);
                int groupId = Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(dataRow[(string)global::g.kk.ysw()]);
                string phrase = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dataRow[(string)global::g.kk.yst()]);
                bool isChecked = Microsoft.VisualBasic.CompilerServices.Conversions.ToBoolean(dataRow[(string)global::g.kk.yta()]);
                int sortOrder = Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(dataRow[(string)global::g.kk.ysy()]);
                string rawPhrase = phrase;
                phrase = phrase.Replace((string)global::g.kk.ypq(), "");
                grid.AddItem(new object[] {
                            phraseId,
                            groupId,
                            phrase,
                            isChecked,
                            sortOrder,
                            rawPhrase});
            }
            grid.EndUpdate();
        }
        
        private void TextBox_Leave(object sender, System.EventArgs e) {
            if ((this._activeTextBox != null)) {
                this._activeTextBox.BackColor = System.Drawing.SystemColors.Window;
                global::w.EtcFunction.HideCaretOnLeave(this._activeTextBox);
            }
        }
        
        private void PhraseGrid_DoubleClick(object sender, System.EventArgs e) {
            C1.Win.C1FlexGrid.C1FlexGrid grid = ((C1.Win.C1FlexGrid.C1FlexGrid)(sender));
            if ((grid.MouseRow < grid.Rows.Fixed)) {
                return;
            }
            this.InsertChosenPhrase(grid, this._activeTextBox);
            this.InsertChosenPhrase(grid, this._activeRichTextBox);
        }
        
        private void PhraseGrid_Enter(object sender, System.EventArgs e) {
            if ((this._activeTextBox != null)) {
                this._activeTextBox.BackColor = System.Drawing.Color.LemonChiffon;
                global::w.EtcFunction.SetCaretPosition(this._activeTextBox, this._caretPoint);
            }
            if ((this._activeRichTextBox != null)) {
                this._activeRichTextBox.BackColor = System.Drawing.Color.LemonChiffon;
                global::w.EtcFunction.SetCaretPosition(this._activeRichTextBox, this._caretPoint);
            }
        }
        
        private void PhraseGrid_Leave(object sender, System.EventArgs e) {
            if ((this._activeTextBox != null)) {
                this._activeTextBox.BackColor = System.Drawing.SystemColors.Window;
                global::w.EtcFunction.HideCaretOnLeave(this._activeTextBox);
            }
            if ((this._activeRichTextBox != null)) {
                this._activeRichTextBox.BackColor = System.Drawing.SystemColors.Window;
                global::w.EtcFunction.HideCaretOnLeave(this._activeRichTextBox);
            }
        }
        
        private void TextBox_Enter(object sender, System.EventArgs e) {
            if ((this._activeTextBox != null)) {
                this._activeTextBox.BackColor = System.Drawing.SystemColors.Window;
            }
            this._activeTextBox = ((System.Windows.Forms.TextBox)(sender));
            this._activeTextBox.BackColor = System.Drawing.Color.LemonChiffon;
            if ((this._activeRichTextBox != null)) {
                this._activeRichTextBox.BackColor = System.Drawing.SystemColors.Window;
                this._activeRichTextBox = null;
            }
        }
        
        private void TextBox_Validating(object sender, System.ComponentModel.CancelEventArgs e) {
            this._caretPoint = global::w.EtcFunction.GetCaretPosition();
        }
        
        private void TextBox_Click(object sender, System.EventArgs e) {
            this._activeTextBox = ((System.Windows.Forms.TextBox)(sender));
        }
        
        private void LoadMedicineTable() {
            this._medicineTable = new System.Data.DataTable();
            this._medicineTable.CaseSensitive = true;
            try {
                System.Data.SqlClient.SqlDataAdapter adapter = new System.Data.SqlClient.SqlDataAdapter(((string)global::g.kk.ypv() + global::w.ac.wK 
                                + (string)global::g.kk.yss()), global::w.ac.ConnectionString2);
                try {
                    adapter.Fill(this._medicineTable);
                }
                finally {
                    if ((adapter != null)) {
                        adapter.Dispose();
                    }
                }
            }
            catch (System.Exception ex) {
                System.Windows.Forms.MessageBox.Show(ex.Message);
            }
        }
        
        private void cbbx_efficacy_type_SelectedIndexChanged(object sender, System.EventArgs e) {
            this.FillMedicineList();
        }
        
        private void LoadEfficacyList() {
            System.Collections.Generic.List<string> efficacyList = new System.Collections.Generic.List<string>();
            efficacyList.Add((string)global::g.kk.yqk());
            System.Data.DataRow[] rows = this._medicineTable.Select(null, (string)global::g.kk.yqm());
            int index = 0;
            for (; (index < rows.Length); index = (index + 1)) {
                System.Data.DataRow dataRow = rows[index];
                string efficacy = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dataRow[(string)global::g.kk.yqm()]).Trim();
                if (!efficacyList.Contains(efficacy)) {
                    efficacyList.Add(efficacy);
                }
            }
            this.SetEfficacyTypes(efficacyList);
        }
        
        private void LoadEfficacyList(string medicalType) {
            System.Collections.Generic.List<string> efficacyList = new System.Collections.Generic.List<string>();
            efficacyList.Add((string)global::g.kk.yqk());
            System.Data.DataRow[] rows = this._medicineTable.Select(((string)global::g.kk.yql() + medicalType + (string)global::g.kk.ydw()), (string)global::g.kk.yqm());
            int index = 0;
            for (; (index < rows.Length); index = (index + 1)) {
                System.Data.DataRow dataRow = rows[index];
                string efficacy = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dataRow[(string)global::g.kk.yqm()]).Trim();
                if (!efficacyList.Contains(efficacy)) {
                    efficacyList.Add(efficacy);
                }
            }
            this.SetEfficacyTypes(efficacyList);
        }
        
        private void UndoButton_Paint(object sender, System.Windows.Forms.PaintEventArgs e) {
            System.Windows.Forms.Button button = ((System.Windows.Forms.Button)(sender));
            System.Drawing.Brush brush;
            if (!button.Enabled) {
                brush = System.Drawing.Brushes.DimGray;
            }
            else {
                brush = System.Drawing.Brushes.Black;
            }
            e.Graphics.DrawString((string)global::g.kk.ayft(), button.Font, brush, new System.Drawing.Point(2, 2));
        }
        
        private void LoadLastSoapTable() {
            this._lastSoapTable = new System.Data.DataTable();
            try {
                string query = "";
                query = (query + (string)global::g.kk.ypv() + global::w.ac.ob + (string)global::g.kk.ypw());
                query = (query + (string)global::g.kk.you() + global::w.ac.i + (string)global::g.kk.ypx());
                query = (query + (string)global::g.kk.ypy());
                query = (query + (string)global::g.kk.ypz() + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(this._patientId) + (string)global::g.kk.yqa());
                System.Data.SqlClient.SqlDataAdapter adapter = new System.Data.SqlClient.SqlDataAdapter(query, global::w.ac.ConnectionString1);
                try {
                    adapter.Fill(this._lastSoapTable);
                }
                finally {
                    if ((adapter != null)) {
                        adapter.Dispose();
                    }
                }
            }
            catch (System.Exception ex) {
                System.Windows.Forms.MessageBox.Show(((string)global::g.kk.yqb() + ex.Message), "", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation);
            }
        }
        
        private void LastDoButton_Paint(object sender, System.Windows.Forms.PaintEventArgs e) {
            System.Windows.Forms.Button button = ((System.Windows.Forms.Button)(sender));
            System.Drawing.Brush brush;
            if (!button.Enabled) {
                brush = System.Drawing.Brushes.DimGray;
            }
            else {
                brush = System.Drawing.Brushes.Black;
            }
            e.Graphics.DrawString((string)global::g.kk.zoq(), button.Font, brush, new System.Drawing.Point(3, 2));
        }
        
        private bool IsSameAsTodaysEntry(System.Data.SqlClient.SqlCommand command, int id, string text) {
            bool result = false;
            try {
                command.CommandText = (string)global::g.kk.aplu() + global::w.ac.O;
                command.CommandText = (command.CommandText + ((string)global::g.kk.aplv() + (Microsoft.VisualBasic.CompilerServices.Conversions.ToString(id) + (string)global::g.kk.ycw())));
                command.CommandText = (command.CommandText + ((string)global::g.kk.aplw() + (Microsoft.VisualBasic.DateAndTime.Today.ToString((string)global::g.kk.ydn()) + (string)global::g.kk.yoz())));
                command.CommandText = (command.CommandText + (string)global::g.kk.aplx());
                command.CommandText = (command.CommandText + (string)global::g.kk.aply());
                command.CommandText = (command.CommandText + (string)global::g.kk.yqa());
                object value = command.ExecuteScalar();
                if ((!Microsoft.VisualBasic.Information.IsDBNull(value) 
                            && (Microsoft.VisualBasic.CompilerServices.Operators.CompareString(Microsoft.VisualBasic.CompilerServices.Conversions.ToString(value), text, false) == 0))) {
                    result = true;
                }
                else {
                    result = false;
                }
            }
            catch (System.Exception ex) {
                result = false;
                throw new System.Exception(ex.Message);
            }
            return result;
        }
    }
}
