namespace EvviZo
{
    using global::Microsoft.VisualBasic.CompilerServices;
    using System;
    using System.ComponentModel;
    using System.Data;
    using System.Data.SqlClient;
    using System.Diagnostics;
    using System.Drawing;
    using System.Runtime.CompilerServices;
    using System.Windows.Forms;

    [DesignerGenerated]
    public partial class DialogDmRegist : Form
    {
        private IContainer components;
        [AccessedThroughProperty("GroupBox27")]
        private GroupBox _GroupBox27;
        [AccessedThroughProperty("tbx_user_comment")]
        private TextBox _tbx_user_comment;
        [AccessedThroughProperty("tbx_user_title")]
        private TextBox _tbx_user_title;
        [AccessedThroughProperty("Panel20")]
        private Panel _Panel20;
        [AccessedThroughProperty("Label85")]
        private Label _Label85;
        [AccessedThroughProperty("Label87")]
        private Label _Label87;
        [AccessedThroughProperty("Panel19")]
        private Panel _Panel19;
        [AccessedThroughProperty("Label82")]
        private Label _Label82;
        [AccessedThroughProperty("Label86")]
        private Label _Label86;
        [AccessedThroughProperty("Label90")]
        private Label _Label90;
        [AccessedThroughProperty("lbl_regist_user5")]
        private Label _lbl_regist_user5;
        [AccessedThroughProperty("lbl_regist_user4")]
        private Label _lbl_regist_user4;
        [AccessedThroughProperty("lbl_regist_user3")]
        private Label _lbl_regist_user3;
        [AccessedThroughProperty("lbl_regist_user2")]
        private Label _lbl_regist_user2;
        [AccessedThroughProperty("rbtn_regist_user5")]
        private RadioButton _rbtn_regist_user5;
        [AccessedThroughProperty("rbtn_regist_user4")]
        private RadioButton _rbtn_regist_user4;
        [AccessedThroughProperty("rbtn_regist_user3")]
        private RadioButton _rbtn_regist_user3;
        [AccessedThroughProperty("rbtn_regist_user2")]
        private RadioButton _rbtn_regist_user2;
        [AccessedThroughProperty("rbtn_regist_user1")]
        private RadioButton _rbtn_regist_user1;
        [AccessedThroughProperty("lbl_regist_user1")]
        private Label _lbl_regist_user1;
        [AccessedThroughProperty("Panel1")]
        private Panel _Panel1;
        [AccessedThroughProperty("Panel2")]
        private Panel _Panel2;
        [AccessedThroughProperty("btn_cancel")]
        private Button _btn_cancel;
        [AccessedThroughProperty("btn_ok")]
        private Button _btn_ok;
        private DataTable dtDm;
        private string cond;
        private DataTable dtUser1;
        private DataTable dtUser2;
        private DataTable dtUser3;
        private DataTable dtUser4;
        private DataTable dtUser5;
        private string tblTitle;
        private bool isDistinct;

        // Form overrides dispose to clean up the component list.
        [DebuggerNonUserCode]
        protected override void Dispose(bool disposing)
        {
            try
            {
                if (disposing && (this.components != null))
                {
                    this.components.Dispose();
                }
            }
            finally
            {
                base.Dispose(disposing);
            }
        }
        
        internal virtual GroupBox GroupBox27 {
            get 
            {
                return this._GroupBox27;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set 
            {
                this._GroupBox27 = value;
            }
        }
        
        internal virtual TextBox tbx_user_comment {
            get 
            {
                return this._tbx_user_comment;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set 
            {
                this._tbx_user_comment = value;
            }
        }
        
        internal virtual TextBox tbx_user_title {
            get 
            {
                return this._tbx_user_title;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set 
            {
                EventHandler handler = new EventHandler(this.xO);
                if ((this._tbx_user_title != null))
                {
                    this._tbx_user_title.Enter -= handler;
                }
                this._tbx_user_title = value;
                if ((this._tbx_user_title != null))
                {
                    this._tbx_user_title.Enter += handler;
                }
            }
        }
        
        internal virtual Panel Panel20 {
            get 
            {
                return this._Panel20;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set 
            {
                this._Panel20 = value;
            }
        }
        
        internal virtual Label Label85 {
            get 
            {
                return this._Label85;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set 
            {
                this._Label85 = value;
            }
        }
        
        internal virtual Label Label87 {
            get 
            {
                return this._Label87;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set 
            {
                this._Label87 = value;
            }
        }
        
        internal virtual Panel Panel19 {
            get 
            {
                return this._Panel19;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set 
            {
                this._Panel19 = value;
            }
        }
        
        internal virtual Label Label82 {
            get 
            {
                return this._Label82;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set 
            {
                this._Label82 = value;
            }
        }
        
        internal virtual Label Label86 {
            get 
            {
                return this._Label86;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set 
            {
                this._Label86 = value;
            }
        }
        
        internal virtual Label Label90 {
            get 
            {
                return this._Label90;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set 
            {
                this._Label90 = value;
            }
        }
        
        internal virtual Label lbl_regist_user5 {
            get 
            {
                return this._lbl_regist_user5;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set 
            {
                this._lbl_regist_user5 = value;
            }
        }
        
        internal virtual Label lbl_regist_user4 {
            get 
            {
                return this._lbl_regist_user4;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set 
            {
                this._lbl_regist_user4 = value;
            }
        }
        
        internal virtual Label lbl_regist_user3 {
            get 
            {
                return this._lbl_regist_user3;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set 
            {
                this._lbl_regist_user3 = value;
            }
        }
        
        internal virtual Label lbl_regist_user2 {
            get 
            {
                return this._lbl_regist_user2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set 
            {
                this._lbl_regist_user2 = value;
            }
        }
        
        internal virtual RadioButton rbtn_regist_user5 {
            get 
            {
                return this._rbtn_regist_user5;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set 
            {
                this._rbtn_regist_user5 = value;
            }
        }
        
        internal virtual RadioButton rbtn_regist_user4 {
            get 
            {
                return this._rbtn_regist_user4;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set 
            {
                this._rbtn_regist_user4 = value;
            }
        }
        
        internal virtual RadioButton rbtn_regist_user3 {
            get 
            {
                return this._rbtn_regist_user3;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set 
            {
                this._rbtn_regist_user3 = value;
            }
        }
        
        internal virtual RadioButton rbtn_regist_user2 {
            get 
            {
                return this._rbtn_regist_user2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set 
            {
                this._rbtn_regist_user2 = value;
            }
        }
        
        internal virtual RadioButton rbtn_regist_user1 {
            get 
            {
                return this._rbtn_regist_user1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set 
            {
                this._rbtn_regist_user1 = value;
            }
        }
        
        internal virtual Label lbl_regist_user1 {
            get 
            {
                return this._lbl_regist_user1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set 
            {
                this._lbl_regist_user1 = value;
            }
        }
        
        internal virtual Panel Panel1 {
            get 
            {
                return this._Panel1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set 
            {
                this._Panel1 = value;
            }
        }
        
        internal virtual Panel Panel2 {
            get 
            {
                return this._Panel2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set 
            {
                this._Panel2 = value;
            }
        }
        
        internal virtual Button btn_cancel {
            get 
            {
                return this._btn_cancel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set 
            {
                EventHandler handler = new EventHandler(this.btn_cancel_Click);
                if ((this._btn_cancel != null))
                {
                    this._btn_cancel.Click -= handler;
                }
                this._btn_cancel = value;
                if ((this._btn_cancel != null))
                {
                    this._btn_cancel.Click += handler;
                }
            }
        }
        
        internal virtual Button btn_ok {
            get 
            {
                return this._btn_ok;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set 
            {
                EventHandler handler = new EventHandler(this.bho);
                if ((this._btn_ok != null))
                {
                    this._btn_ok.Click -= handler;
                }
                this._btn_ok = value;
                if ((this._btn_ok != null))
                {
                    this._btn_ok.Click += handler;
                }
            }
        }

        public DialogDmRegist(string cond, string tbl_title, bool is_distinct = false)
        {
            this.Load += new EventHandler(this.xT);
            this.dtDm = new DataTable();
            this.cond = null;
            this.tblTitle = "";
            this.isDistinct = false;
            this.vzm();
            this.cond = cond;
            this.tblTitle = tbl_title;
            this.isDistinct = is_distinct;
        }

        private void btn_cancel_Click(object sender, EventArgs e)
        {
            this.DialogResult = DialogResult.Cancel;
            this.Close();
        }

        private void LoadDmTables()
        {
            using (SqlDataAdapter adapter = new SqlDataAdapter(string.Concat((string)global::g.kk.ypv(), global::w.ac.TBL_DM, (string)global::g.kk.azer()), global::w.ac.ConnectionString1))
            {
                DataTable table = new DataTable();
                adapter.Fill(table);
                this.dtUser1 = table.Clone();
                this.dtUser2 = table.Clone();
                this.dtUser3 = table.Clone();
                this.dtUser4 = table.Clone();
                this.dtUser5 = table.Clone();
                int lastType = Enum.GetValues(typeof(FormDM.DmType)).Length - 1;
                for (int type = 0; type <= lastType; type++)
                {
                    DataRow[] rows = table.Select(string.Concat((string)global::g.kk.ajnz(), Conversions.ToString(type)), (string)global::g.kk.aekd());
                    foreach (DataRow row in rows)
                    {
                        switch ((FormDM.DmType)type)
                        {
                            case FormDM.DmType.User1:
                                this.dtUser1.ImportRow(row);
                                break;
                            case FormDM.DmType.User2:
                                this.dtUser2.ImportRow(row);
                                break;
                            case FormDM.DmType.User3:
                                this.dtUser3.ImportRow(row);
                                break;
                            case FormDM.DmType.User4:
                                this.dtUser4.ImportRow(row);
                                break;
                            case FormDM.DmType.User5:
                                this.dtUser5.ImportRow(row);
                                break;
                        }
                    }
                }
            }
        }

        private void ShowRegistUsers()
        {
            this.SetRegistUserLabel(FormDM.DmType.User1, this.lbl_regist_user1);
            this.SetRegistUserLabel(FormDM.DmType.User2, this.lbl_regist_user2);
            this.SetRegistUserLabel(FormDM.DmType.User3, this.lbl_regist_user3);
            this.SetRegistUserLabel(FormDM.DmType.User4, this.lbl_regist_user4);
            this.SetRegistUserLabel(FormDM.DmType.User5, this.lbl_regist_user5);
        }

        private void SetRegistUserLabel(FormDM.DmType type, Label label)
        {
            DataTable table = new DataTable();
            switch (type)
            {
                case FormDM.DmType.User1:
                    table = this.dtUser1;
                    break;
                case FormDM.DmType.User2:
                    table = this.dtUser2;
                    break;
                case FormDM.DmType.User3:
                    table = this.dtUser3;
                    break;
                case FormDM.DmType.User4:
                    table = this.dtUser4;
                    break;
                case FormDM.DmType.User5:
                    table = this.dtUser5;
                    break;
            }
            if (table.Rows.Count == 0)
            {
                label.Text = (string)global::g.kk.ajog();
                label.Font = new Font(label.Font.FontFamily, label.Font.Size, FontStyle.Regular);
            }
            else
            {
                label.Text = Conversions.ToString(table.Rows[0][(string)global::g.kk.aive()]);
                label.Font = new Font(label.Font.FontFamily, label.Font.Size, FontStyle.Bold);
            }
        }
    }
}
