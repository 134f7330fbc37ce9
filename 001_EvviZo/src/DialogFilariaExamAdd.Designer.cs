namespace EvviZo
{
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class DialogFilariaExamAdd : global::System.Windows.Forms.Form
    {
        //フォームは Dispose をオーバーライドしてコンポーネント一覧をクリーンアップします。
        [global::System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            try
            {
                if (disposing)
                {
                    if (Calendar != null)
                    {
                        Calendar.Dispose();
                    }
                }
            }
            finally
            {
                base.Dispose(disposing);
            }
        }

        //Windows フォーム デザイナーで必要です。
        private global::System.ComponentModel.IContainer Calendar;

        internal virtual global::System.Windows.Forms.Label Label9 { get; set; }

        private global::System.Windows.Forms.Button _btn_add;

        internal virtual global::System.Windows.Forms.Button btn_add
        {
            get
            {
                return _btn_add;
            }
            set
            {
                global::System.EventHandler handler = new global::System.EventHandler(btn_add_Click);
                if (_btn_add != null)
                {
                    _btn_add.Click -= handler;
                }
                _btn_add = value;
                if (_btn_add != null)
                {
                    _btn_add.Click += handler;
                }
            }
        }

        private global::System.Windows.Forms.Button _btn_cancel;

        internal virtual global::System.Windows.Forms.Button btn_cancel
        {
            get
            {
                return _btn_cancel;
            }
            set
            {
                global::System.EventHandler handler = new global::System.EventHandler(btn_cancel_Click);
                if (_btn_cancel != null)
                {
                    _btn_cancel.Click -= handler;
                }
                _btn_cancel = value;
                if (_btn_cancel != null)
                {
                    _btn_cancel.Click += handler;
                }
            }
        }

        internal virtual global::System.Windows.Forms.Label Label4 { get; set; }

        internal virtual global::System.Windows.Forms.Label Label1 { get; set; }

        private global::System.Windows.Forms.Label _lbl_fk_date;

        internal virtual global::System.Windows.Forms.Label lbl_fk_date
        {
            get
            {
                return _lbl_fk_date;
            }
            set
            {
                global::System.EventHandler handler = new global::System.EventHandler(lbl_fk_date_TextChanged);
                if (_lbl_fk_date != null)
                {
                    _lbl_fk_date.TextChanged -= handler;
                }
                _lbl_fk_date = value;
                if (_lbl_fk_date != null)
                {
                    _lbl_fk_date.TextChanged += handler;
                }
            }
        }

        internal virtual global::System.Windows.Forms.Label Label2 { get; set; }

        internal virtual global::System.Windows.Forms.Panel Panel3 { get; set; }

        internal virtual global::System.Windows.Forms.Label Label5 { get; set; }

        internal virtual global::System.Windows.Forms.Panel Panel2 { get; set; }

        internal virtual LabelEx LabelEx9 { get; set; }

        internal virtual LabelEx LabelEx10 { get; set; }

        internal virtual LabelEx lbl_outorder_dateresult_secondlast { get; set; }

        internal virtual LabelEx lbl_antigen_dateresult_secondlast { get; set; }

        internal virtual LabelEx LabelEx13 { get; set; }

        internal virtual LabelEx lbl_outorder_dateresult_last { get; set; }

        internal virtual LabelEx lbl_antigen_dateresult_last { get; set; }

        internal virtual LabelEx lbl_mf_dateresult_secondlast { get; set; }

        internal virtual LabelEx lbl_mf_dateresult_last { get; set; }

        internal virtual LabelEx LabelEx18 { get; set; }

        internal virtual LabelEx LabelEx19 { get; set; }

        private global::System.Windows.Forms.Button _btn_edit;

        internal virtual global::System.Windows.Forms.Button btn_edit
        {
            get
            {
                return _btn_edit;
            }
            set
            {
                global::System.EventHandler handler = new global::System.EventHandler(btn_edit_Click);
                if (_btn_edit != null)
                {
                    _btn_edit.Click -= handler;
                }
                _btn_edit = value;
                if (_btn_edit != null)
                {
                    _btn_edit.Click += handler;
                }
            }
        }

        internal virtual global::System.Windows.Forms.CheckBox cbx_outer { get; set; }

        internal virtual global::System.Windows.Forms.CheckBox cbx_mf { get; set; }

        internal virtual global::System.Windows.Forms.CheckBox cbx_antigen { get; set; }

        internal virtual global::System.Windows.Forms.ComboBox cbbx_result { get; set; }

        internal virtual global::System.Windows.Forms.Panel pnl_btns { get; set; }

        internal virtual global::System.Windows.Forms.Panel pnl_old { get; set; }

        internal virtual global::System.Windows.Forms.Panel pnl_ver2 { get; set; }

        internal virtual global::System.Windows.Forms.Label Label3 { get; set; }

        internal virtual global::System.Windows.Forms.Label Label6 { get; set; }

        internal virtual global::System.Windows.Forms.Label lbl_fk_date_ver2 { get; set; }

        internal virtual global::System.Windows.Forms.Panel Panel4 { get; set; }

        internal virtual global::System.Windows.Forms.Label Label10 { get; set; }

        internal virtual global::System.Windows.Forms.Label Label11 { get; set; }

        internal virtual global::System.Windows.Forms.Label Label12 { get; set; }

        internal virtual global::System.Windows.Forms.Label Label13 { get; set; }

        internal virtual global::System.Windows.Forms.Label Label14 { get; set; }

        internal virtual global::System.Windows.Forms.Label Label15 { get; set; }

        internal virtual global::System.Windows.Forms.ComboBox cbbx_result_mf { get; set; }

        internal virtual global::System.Windows.Forms.ComboBox cbbx_result_outorder { get; set; }

        internal virtual global::System.Windows.Forms.ComboBox cbbx_result_antigen { get; set; }
    }
}
