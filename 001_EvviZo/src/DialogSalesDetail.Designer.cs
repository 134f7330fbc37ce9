using System;
using System.ComponentModel;
using System.Data;
using System.Data.SqlClient;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using System.Text;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
[DesignerGenerated()]
public partial class DialogSalesDetail : Form
{
#region memberList
   private IContainer components;

   [AccessedThroughProperty("Label4")]
   private Label _Label4;

   [AccessedThroughProperty("cap_execlude_date")]
   private Label _cap_execlude_date;

   [AccessedThroughProperty("cap_execlude_comment")]
   private Label _cap_execlude_comment;

   [AccessedThroughProperty("Label6")]
   private Label _Label6;

   [AccessedThroughProperty("lbl_karte_no")]
   private Label _lbl_karte_no;

   [AccessedThroughProperty("Label8")]
   private Label _Label8;

   [AccessedThroughProperty("Label9")]
   private Label _Label9;

   [AccessedThroughProperty("lbl_custname")]
   private Label _lbl_custname;

   [AccessedThroughProperty("lbl_sales_date")]
   private Label _lbl_sales_date;

   [AccessedThroughProperty("Label22")]
   private Label _Label22;

   [AccessedThroughProperty("lbl_create_date")]
   private Label _lbl_create_date;

   [AccessedThroughProperty("lbl_execlude_date")]
   private Label _lbl_execlude_date;

   [AccessedThroughProperty("lbl_pt")]
   private Label _lbl_pt;

   [AccessedThroughProperty("Label32")]
   private Label _Label32;

   [AccessedThroughProperty("Label36")]
   private Label _Label36;

   [AccessedThroughProperty("Panel1")]
   private Panel _Panel1;

   [AccessedThroughProperty("btn_close")]
   private Button _btn_close;

   [AccessedThroughProperty("lbl_execlude_comment")]
   private Label _lbl_execlude_comment;

   [AccessedThroughProperty("Label1")]
   private Label _Label1;

   [AccessedThroughProperty("Label2")]
   private Label _Label2;

   [AccessedThroughProperty("Label3")]
   private Label _Label3;

   [AccessedThroughProperty("lbl_ins_name")]
   private Label _lbl_ins_name;

   [AccessedThroughProperty("lbl_ins_plan")]
   private Label _lbl_ins_plan;

   [AccessedThroughProperty("Label5")]
   private Label _Label5;

   [AccessedThroughProperty("lbl_ins_approval_no")]
   private Label _lbl_ins_approval_no;

   [AccessedThroughProperty("btn_undo_exclude")]
   private Button _btn_undo_exclude;

   [DebuggerNonUserCode()]
   protected override void Dispose(bool disposing)
   {
      try
      {
         if (disposing && this.components != null)
         {
            this.components.Dispose();
         }
      }
      finally
      {
         base.Dispose(disposing);
      }
   }
   internal virtual Label Label4
   {
      get
      {
         return this._Label4;
      }

      [MethodImpl(MethodImplOptions.Synchronized)]
      set
      {
         this._Label4 = value;
      }
   }

   internal virtual Label cap_execlude_date
   {
      get
      {
         return this._cap_execlude_date;
      }

      [MethodImpl(MethodImplOptions.Synchronized)]
      set
      {
         this._cap_execlude_date = value;
      }
   }

   internal virtual Label cap_execlude_comment
   {
      get
      {
         return this._cap_execlude_comment;
      }

      [MethodImpl(MethodImplOptions.Synchronized)]
      set
      {
         this._cap_execlude_comment = value;
      }
   }

   internal virtual Label Label6
   {
      get
      {
         return this._Label6;
      }

      [MethodImpl(MethodImplOptions.Synchronized)]
      set
      {
         this._Label6 = value;
      }
   }

   internal virtual Label lbl_karte_no
   {
      get
      {
         return this._lbl_karte_no;
      }

      [MethodImpl(MethodImplOptions.Synchronized)]
      set
      {
         this._lbl_karte_no = value;
      }
   }

   internal virtual Label Label8
   {
      get
      {
         return this._Label8;
      }

      [MethodImpl(MethodImplOptions.Synchronized)]
      set
      {
         this._Label8 = value;
      }
   }

   internal virtual Label Label9
   {
      get
      {
         return this._Label9;
      }

      [MethodImpl(MethodImplOptions.Synchronized)]
      set
      {
         this._Label9 = value;
      }
   }

   internal virtual Label lbl_custname
   {
      get
      {
         return this._lbl_custname;
      }

      [MethodImpl(MethodImplOptions.Synchronized)]
      set
      {
         this._lbl_custname = value;
      }
   }

   internal virtual Label lbl_sales_date
   {
      get
      {
         return this._lbl_sales_date;
      }

      [MethodImpl(MethodImplOptions.Synchronized)]
      set
      {
         this._lbl_sales_date = value;
      }
   }

   internal virtual Label Label22
   {
      get
      {
         return this._Label22;
      }

      [MethodImpl(MethodImplOptions.Synchronized)]
      set
      {
         this._Label22 = value;
      }
   }

   internal virtual Label lbl_create_date
   {
      get
      {
         return this._lbl_create_date;
      }

      [MethodImpl(MethodImplOptions.Synchronized)]
      set
      {
         this._lbl_create_date = value;
      }
   }

   internal virtual Label lbl_execlude_date
   {
      get
      {
         return this._lbl_execlude_date;
      }

      [MethodImpl(MethodImplOptions.Synchronized)]
      set
      {
         this._lbl_execlude_date = value;
      }
   }

   internal virtual Label lbl_pt
   {
      get
      {
         return this._lbl_pt;
      }

      [MethodImpl(MethodImplOptions.Synchronized)]
      set
      {
         this._lbl_pt = value;
      }
   }

   internal virtual Label Label32
   {
      get
      {
         return this._Label32;
      }

      [MethodImpl(MethodImplOptions.Synchronized)]
      set
      {
         this._Label32 = value;
      }
   }

   internal virtual Label Label36
   {
      get
      {
         return this._Label36;
      }

      [MethodImpl(MethodImplOptions.Synchronized)]
      set
      {
         this._Label36 = value;
      }
   }

   internal virtual Panel Panel1
   {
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

   internal virtual Button btn_close
   {
      get
      {
         Button value = _btn_close;
         return value;
      }

      [MethodImpl(MethodImplOptions.Synchronized)]
      set
      {
         EventHandler value2 = new EventHandler(this.btn_close_Click);
         if (_btn_close != null)
         {
            _btn_close.Click -= value2;
         }

         _btn_close = value;
         if (_btn_close != null)
         {
            _btn_close.Click += value2;
         }
      }
   }

   internal virtual Label lbl_execlude_comment
   {
      get
      {
         return this._lbl_execlude_comment;
      }

      [MethodImpl(MethodImplOptions.Synchronized)]
      set
      {
         this._lbl_execlude_comment = value;
      }
   }

   internal virtual Label Label1
   {
      get
      {
         return this._Label1;
      }

      [MethodImpl(MethodImplOptions.Synchronized)]
      set
      {
         this._Label1 = value;
      }
   }

   internal virtual Label Label2
   {
      get
      {
         return this._Label2;
      }

      [MethodImpl(MethodImplOptions.Synchronized)]
      set
      {
         this._Label2 = value;
      }
   }

   internal virtual Label Label3
   {
      get
      {
         return this._Label3;
      }

      [MethodImpl(MethodImplOptions.Synchronized)]
      set
      {
         this._Label3 = value;
      }
   }

   internal virtual Label lbl_ins_name
   {
      get
      {
         return this._lbl_ins_name;
      }

      [MethodImpl(MethodImplOptions.Synchronized)]
      set
      {
         this._lbl_ins_name = value;
      }
   }

   internal virtual Label lbl_ins_plan
   {
      get
      {
         return this._lbl_ins_plan;
      }

      [MethodImpl(MethodImplOptions.Synchronized)]
      set
      {
         this._lbl_ins_plan = value;
      }
   }

   internal virtual Label Label5
   {
      get
      {
         return this._Label5;
      }

      [MethodImpl(MethodImplOptions.Synchronized)]
      set
      {
         this._Label5 = value;
      }
   }

   internal virtual Label lbl_ins_approval_no
   {
      get
      {
         return this._lbl_ins_approval_no;
      }

      [MethodImpl(MethodImplOptions.Synchronized)]
      set
      {
         this._lbl_ins_approval_no = value;
      }
   }

   internal virtual Button btn_undo_exclude
   {
      get
      {
         Button value = _btn_undo_exclude;
         return value;
      }

      [MethodImpl(MethodImplOptions.Synchronized)]
      set
      {
         EventHandler value2 = new EventHandler(this.btn_undo_exclude_Click);
         if (_btn_undo_exclude != null)
         {
            _btn_undo_exclude.Click -= value2;
         }

         _btn_undo_exclude = value;
         if (_btn_undo_exclude != null)
         {
            _btn_undo_exclude.Click += value2;
         }
      }
   }
   private DataRow row_sales;

   public DialogSalesDetail(DataRow row)
   {
      this.Load += new EventHandler(this.DialogSalesDetail_Load);
      this.InitializeComponent();
      row_sales = row;
   }

   private void btn_close_Click(object sender, EventArgs e)
   {
      DialogResult = DialogResult.None;
      Close();
   }

   private void btn_undo_exclude_Click(object sender, EventArgs e)
   {
      if (MessageBox.Show((string)GlobalState.kk.aupk(), (string)GlobalState.kk.aupl(), MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk) == DialogResult.Yes)
      {
         int num = Conversions.ToInteger(row_sales[(string)GlobalState.kk.zhz()]);
         using (SqlConnection sqlConnection = new SqlConnection(global::w.ac.ConnectionString1))
         {
            SqlCommand sqlCommand = sqlConnection.CreateCommand();
            sqlConnection.Open();
            sqlCommand.Transaction = sqlConnection.BeginTransaction();
            try
            {
               try
               {
                  StringBuilder stringBuilder = new StringBuilder();
                  stringBuilder.Append((string)GlobalState.kk.yyj() + global::w.ac.TBL_SALES + (string)GlobalState.kk.abpf());
                  stringBuilder.Append((string)GlobalState.kk.aupm());
                  stringBuilder.Append((string)GlobalState.kk.aupn());
                  stringBuilder.Append((string)GlobalState.kk.aupo());
                  stringBuilder.Append((string)GlobalState.kk.zia() + Conversions.ToString(num) + (string)GlobalState.kk.yqa());
                  sqlCommand.CommandText = stringBuilder.ToString();
                  sqlCommand.ExecuteNonQuery();
                  sqlCommand.Transaction.Commit();
                  DialogResult = DialogResult.OK;
                  Close();
               }
               catch (Exception ex)
               {
                  ProjectData.SetProjectError(ex);
                  sqlCommand.Transaction.Rollback();
                  ProjectData.ClearProjectError();
               }
            }
            finally
            {
               sqlConnection.Close();
            }
         }
      }
   }
#endregion
}
}
