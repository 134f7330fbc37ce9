using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace EvviZo
{
    [DesignerGenerated]
    public partial class DialogKensaMerge : Form
    {
        private IContainer components;

        [AccessedThroughProperty("rbtn_new")]
        private RadioButton _rbtn_new;

        [AccessedThroughProperty("rbtn_edit")]
        private RadioButton _rbtn_edit;

        [AccessedThroughProperty("Label2")]
        private Label _Label2;

        [AccessedThroughProperty("GroupBox1")]
        private GroupBox _GroupBox1;

        [AccessedThroughProperty("Label34")]
        private Label _Label34;

        [AccessedThroughProperty("c1fg_kn_merge")]
        private C1.Win.C1FlexGrid.C1FlexGrid _c1fg_kn_merge;

        [AccessedThroughProperty("cbbx_edit_src")]
        private ComboBox _cbbx_edit_src;

        [AccessedThroughProperty("tbx_new_date")]
        private TextBox _tbx_new_date;

        [AccessedThroughProperty("c1fg_kn_datetime")]
        private C1.Win.C1FlexGrid.C1FlexGrid _c1fg_kn_datetime;

        [AccessedThroughProperty("btn_new_date")]
        private Button _btn_new_date;

        [AccessedThroughProperty("Label1")]
        private Label _Label1;

        [AccessedThroughProperty("btn_merge")]
        private Button _btn_merge;

        [AccessedThroughProperty("btn_cancel")]
        private Button _btn_cancel;

        [AccessedThroughProperty("cbbx_format")]
        private ComboBox _cbbx_format;

        [AccessedThroughProperty("pnl_info_maxcheck")]
        private Panel _pnl_info_maxcheck;

        [AccessedThroughProperty("lbl_inof_maxcheck")]
        private Label _lbl_inof_maxcheck;

        [AccessedThroughProperty("GroupBox2")]
        private GroupBox _GroupBox2;

        [AccessedThroughProperty("btn_new_date_today")]
        private Button _btn_new_date_today;

        [AccessedThroughProperty("lbl_warn")]
        private Label _lbl_warn;

        private static readonly string maxFocusStyleName;

        private DataTable dtKensaMaster;

        private DataTable dtKensaData;

        private global::w.PetRecord ownerInfo;

        private int maxFocusRow;

        internal bool mergeDone;

        private int selectCount;

        private bool loaded;

        private List<int> checkedRows;

        private string prevDateText;

        [DebuggerNonUserCode]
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

        internal virtual RadioButton rbtn_new
        {
            get
            {
                RadioButton b = _rbtn_new;
                return b;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler b = rbtn_new_CheckedChanged;
                if (_rbtn_new != null)
                {
                    _rbtn_new.CheckedChanged -= b;
                }
                _rbtn_new = value;
                if (_rbtn_new != null)
                {
                    _rbtn_new.CheckedChanged += b;
                }
            }
        }

        internal virtual RadioButton rbtn_edit
        {
            get
            {
                RadioButton b = _rbtn_edit;
                return b;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler b = rbtn_edit_CheckedChanged;
                if (_rbtn_edit != null)
                {
                    _rbtn_edit.CheckedChanged -= b;
                }
                _rbtn_edit = value;
                if (_rbtn_edit != null)
                {
                    _rbtn_edit.CheckedChanged += b;
                }
            }
        }

        internal virtual Label Label2
        {
            get
            {
                Label b = _Label2;
                return b;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label2 = value;
            }
        }

        internal virtual GroupBox GroupBox1
        {
            get
            {
                GroupBox b = _GroupBox1;
                return b;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _GroupBox1 = value;
            }
        }

        internal virtual Label Label34
        {
            get
            {
                Label b = _Label34;
                return b;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label34 = value;
            }
        }

        internal virtual C1.Win.C1FlexGrid.C1FlexGrid c1fg_kn_merge
        {
            get
            {
                C1.Win.C1FlexGrid.C1FlexGrid b = _c1fg_kn_merge;
                return b;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _c1fg_kn_merge = value;
            }
        }

        internal virtual ComboBox cbbx_edit_src
        {
            get
            {
                ComboBox b = _cbbx_edit_src;
                return b;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler b = cbbx_edit_src_DropDownClosed;
                if (_cbbx_edit_src != null)
                {
                    _cbbx_edit_src.DropDownClosed -= b;
                }
                _cbbx_edit_src = value;
                if (_cbbx_edit_src != null)
                {
                    _cbbx_edit_src.DropDownClosed += b;
                }
            }
        }

        internal virtual TextBox tbx_new_date
        {
            get
            {
                TextBox b = _tbx_new_date;
                return b;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler b = tbx_new_date_Leave;
                EventHandler d = tbx_new_date_Enter;
                KeyPressEventHandler f = tbx_new_date_KeyPress;
                EventHandler h = tbx_new_date_DoubleClick;
                EventHandler i = tbx_new_date_TextChanged;
                if (_tbx_new_date != null)
                {
                    _tbx_new_date.Leave -= b;
                    _tbx_new_date.Enter -= d;
                    _tbx_new_date.KeyPress -= f;
                    _tbx_new_date.DoubleClick -= h;
                    _tbx_new_date.TextChanged -= i;
                }
                _tbx_new_date = value;
                if (_tbx_new_date != null)
                {
                    _tbx_new_date.Leave += b;
                    _tbx_new_date.Enter += d;
                    _tbx_new_date.KeyPress += f;
                    _tbx_new_date.DoubleClick += h;
                    _tbx_new_date.TextChanged += i;
                }
            }
        }

        internal virtual C1.Win.C1FlexGrid.C1FlexGrid c1fg_kn_datetime
        {
            get
            {
                C1.Win.C1FlexGrid.C1FlexGrid b = _c1fg_kn_datetime;
                return b;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                C1.Win.C1FlexGrid.RowColEventHandler b = c1fg_kn_datetime_CellChecked;
                EventHandler d = c1fg_kn_datetime_DoubleClick;
                C1.Win.C1FlexGrid.OwnerDrawCellEventHandler f = c1fg_kn_datetime_OwnerDrawCell;
                MouseEventHandler h = c1fg_kn_datetime_MouseUp;
                MouseEventHandler i = c1fg_kn_datetime_MouseDown;
                checked
                {
                    if (_c1fg_kn_datetime != null)
                    {
                        _c1fg_kn_datetime.CellChecked -= b;
                        _c1fg_kn_datetime.DoubleClick -= d;
                        _c1fg_kn_datetime.OwnerDrawCell -= f;
                        _c1fg_kn_datetime.MouseUp -= h;
                        _c1fg_kn_datetime.MouseDown -= i;
                    }
                    _c1fg_kn_datetime = value;
                    if (_c1fg_kn_datetime != null)
                    {
                        _c1fg_kn_datetime.CellChecked += b;
                        _c1fg_kn_datetime.DoubleClick += d;
                        _c1fg_kn_datetime.OwnerDrawCell += f;
                        _c1fg_kn_datetime.MouseUp += h;
                        _c1fg_kn_datetime.MouseDown += i;
                    }
                }
            }
        }

        internal virtual Button btn_new_date
        {
            get
            {
                Button b = _btn_new_date;
                return b;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler b = btn_new_date_Click;
                if (_btn_new_date != null)
                {
                    _btn_new_date.Click -= b;
                }
                _btn_new_date = value;
                if (_btn_new_date != null)
                {
                    _btn_new_date.Click += b;
                }
            }
        }

        internal virtual Label Label1
        {
            get
            {
                Label b = _Label1;
                return b;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label1 = value;
            }
        }

        internal virtual Button btn_merge
        {
            get
            {
                Button b = _btn_merge;
                return b;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler b = btn_merge_Click;
                if (_btn_merge != null)
                {
                    _btn_merge.Click -= b;
                }
                _btn_merge = value;
                if (_btn_merge != null)
                {
                    _btn_merge.Click += b;
                }
            }
        }

        internal virtual Button btn_cancel
        {
            get
            {
                Button b = _btn_cancel;
                return b;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler b = btn_cancel_Click;
                if (_btn_cancel != null)
                {
                    _btn_cancel.Click -= b;
                }
                _btn_cancel = value;
                if (_btn_cancel != null)
                {
                    _btn_cancel.Click += b;
                }
            }
        }

        internal virtual ComboBox cbbx_format
        {
            get
            {
                ComboBox b = _cbbx_format;
                return b;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler b = cbbx_format_SelectedIndexChanged;
                if (_cbbx_format != null)
                {
                    _cbbx_format.SelectedIndexChanged -= b;
                }
                _cbbx_format = value;
                if (_cbbx_format != null)
                {
                    _cbbx_format.SelectedIndexChanged += b;
                }
            }
        }

        internal virtual Panel pnl_info_maxcheck
        {
            get
            {
                Panel b = _pnl_info_maxcheck;
                return b;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_info_maxcheck = value;
            }
        }

        internal virtual Label lbl_inof_maxcheck
        {
            get
            {
                Label b = _lbl_inof_maxcheck;
                return b;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_inof_maxcheck = value;
            }
        }

        internal virtual GroupBox GroupBox2
        {
            get
            {
                GroupBox b = _GroupBox2;
                return b;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _GroupBox2 = value;
            }
        }

        internal virtual Button btn_new_date_today
        {
            get
            {
                Button b = _btn_new_date_today;
                return b;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler b = btn_new_date_today_Click;
                if (_btn_new_date_today != null)
                {
                    _btn_new_date_today.Click -= b;
                }
                _btn_new_date_today = value;
                if (_btn_new_date_today != null)
                {
                    _btn_new_date_today.Click += b;
                }
            }
        }

        internal virtual Label lbl_warn
        {
            get
            {
                Label b = _lbl_warn;
                return b;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_warn = value;
            }
        }

        static DialogKensaMerge()
        {
            maxFocusStyleName = "MaxFocus";
        }

        internal DialogKensaMerge(DataTable dtData, DataTable dtMaster, global::w.PetRecord info)
        {
            Load += DialogKensaMerge_Load;
            Shown += DialogKensaMerge_Shown;
            maxFocusRow = -1;
            mergeDone = false;
            selectCount = 0;
            loaded = false;
            checkedRows = new List<int>();
            prevDateText = "";
            InitializeComponent();
            dtKensaData = dtData;
            dtKensaMaster = dtMaster;
            ownerInfo = info;
        }

        private void DialogKensaMerge_Load(object sender, EventArgs e)
        {
            SetupDialog();
        }

        private void SetGridStyle(C1.Win.C1FlexGrid.C1FlexGrid grid)
        {
            ((C1.Win.C1FlexGrid.C1FlexGridBase)grid).Styles.Fixed.BackColor = global::w.ac.colorB4;
            ((C1.Win.C1FlexGrid.C1FlexGridBase)grid).Styles.Fixed.ForeColor = Color.White;
            ((C1.Win.C1FlexGrid.C1FlexGridBase)grid).Styles.Fixed.Border.Color = SystemColors.ControlDarkDark;
            ((C1.Win.C1FlexGrid.C1FlexGridBase)grid).Styles.Normal.BackColor = global::w.ac.colorG1;
            ((C1.Win.C1FlexGrid.C1FlexGridBase)grid).Styles.Normal.Border.Color = SystemColors.ControlDark;
            ((C1.Win.C1FlexGrid.C1FlexGridBase)grid).Styles.Alternate.BackColor = Color.White;
            ((C1.Win.C1FlexGrid.C1FlexGridBase)grid).Styles.Highlight.BackColor = global::w.ac.colorG2;
            ((C1.Win.C1FlexGrid.C1FlexGridBase)grid).Styles.Highlight.ForeColor = Color.Black;
        }

        private void btn_cancel_Click(object sender, EventArgs e)
        {
            Close();
        }

        private void c1fg_kn_datetime_OwnerDrawCell(object sender, C1.Win.C1FlexGrid.OwnerDrawCellEventArgs e)
        {
            checked
            {
                C1.Win.C1FlexGrid.C1FlexGrid c1FlexGrid = (C1.Win.C1FlexGrid.C1FlexGrid)sender;
                if (e.Row >= ((C1.Win.C1FlexGrid.C1FlexGridBase)c1FlexGrid).Rows.Fixed & e.Col >= ((C1.Win.C1FlexGrid.C1FlexGridBase)c1FlexGrid).Cols.Fixed)
                {
                    if (e.Row == maxFocusRow)
                    {
                        e.Style = ((C1.Win.C1FlexGrid.C1FlexGridBase)c1FlexGrid).Styles[maxFocusStyleName];
                    }
                }
            }
        }

        private int CompareRange(string value, int hokenKbn, string itemName)
        {
            int result = 0;
            int result2;
            if (!Versioned.IsNumeric(value))
            {
                result2 = 0;
            }
            else
            {
                double num = Conversions.ToDouble(value);
                DataRow dataRow = dtKensaMaster.Select("hoken_kbn=" + Conversions.ToString(hokenKbn))[0];
                string text;
                if (Operators.CompareString(itemName, "", false) != 0)
                {
                    if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(dataRow[itemName + "_max_male_dbl"])))
                    {
                        text = Conversions.ToString(dataRow[itemName + "_max_male_dbl"]);
                    }
                    else
                    {
                        text = "";
                    }
                }
                else
                {
                    text = "";
                }
                string text2 = text;
                string text3;
                if (Operators.CompareString(itemName, "", false) != 0)
                {
                    if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(dataRow[itemName + "_min_male_dbl"])))
                    {
                        text3 = Conversions.ToString(dataRow[itemName + "_min_male_dbl"]);
                    }
                    else
                    {
                        text3 = "";
                    }
                }
                else
                {
                    text3 = "";
                }
                string text4 = text3;
                if (Versioned.IsNumeric(text2) || Versioned.IsNumeric(text4))
                {
                    if (Versioned.IsNumeric(text2) && Versioned.IsNumeric(text4))
                    {
                        if (num < Conversions.ToDouble(text4))
                        {
                            result = -1;
                        }
                        else if (num > Conversions.ToDouble(text2))
                        {
                            result = 1;
                        }
                    }
                    else if (Operators.CompareString(text2, "", false) == 0 & Versioned.IsNumeric(text4))
                    {
                        if (num < Conversions.ToDouble(text4))
                        {
                            result = -1;
                        }
                    }
                    else if (Versioned.IsNumeric(text2) & Operators.CompareString(text4, "", false) == 0)
                    {
                        if (num > Conversions.ToDouble(text2))
                        {
                            result = 1;
                        }
                    }
                }
                result2 = result;
            }
            return result2;
        }

        private void cbbx_format_SelectedIndexChanged(object sender, EventArgs e)
        {
            LoadFormat();
            RefreshMergeView();
        }

        private void tbx_new_date_Leave(object sender, EventArgs e)
        {
            TextBox textBox = (TextBox)sender;
            string text = "";
            if (Operators.CompareString(textBox.Text, "", false) != 0)
            {
                if (global::w.EtcFunction.CheckDate(textBox.Text, ref text))
                {
                    TextBox textBox2 = textBox;
                    DateTime dateTime = Conversions.ToDate(textBox.Text);
                    textBox2.Text = dateTime.ToString("yyyy/MM/dd");
                    prevDateText = "";
                }
                else
                {
                    DialogDefault dialogDefault = new DialogDefault(text, "小窓アラート", MessageBoxButtons.OK, SystemIcons.Exclamation);
                    dialogDefault.ShowDialog(this);
                    textBox.Text = prevDateText;
                    prevDateText = "";
                    textBox.Focus();
                }
            }
        }
    }
}
