/*
 * Dialog for one customer's visit memo list, built around a C1FlexGrid. The constructor stores the
 * customer id only after InitializeComponent and subscribes Load and Shown handlers. The grid
 * property moves its MouseClick and KeyPress subscriptions whenever the grid instance is replaced.
 * The close button just closes the form.
 */
using System;
using System.Data;
using System.Windows.Forms;
using C1.Win.C1FlexGrid;

namespace EvviZo
{
   /// <summary>
   /// 来院メモ一覧
   /// </summary>

   public partial class DialogVisitMemoList : Form
   {

      #region コントロール
      private System.ComponentModel.IContainer components = null;
      internal Panel pnl_btns;
      private Button btn_close_;
      internal Button btn_dummy;
      internal Label lbl_pet_name;
      internal Label lbl_cust_no;
      internal Label Label2;
      internal Label Label1;
      internal Label Label4;
      internal Label Label5;
      private C1FlexGrid c1fg_;
      internal Label lbl_cust_no_and_name;
      internal Label Label6;
      internal Label Label7;
      internal Label Label8;
      internal PictureBox pbx_icon;

      /// <summary>
      /// Reassigning moves the btn_close_Click subscription to the new button, so the old one no
      /// longer closes the dialog.
      /// </summary>
      internal Button btn_close
      {
         get { return this.btn_close_; }
         set
         {
            if (this.btn_close_ != null)
            {
               this.btn_close_.Click -= btn_close_Click;
            }
            this.btn_close_ = value;
            if (this.btn_close_ != null)
            {
               this.btn_close_.Click += btn_close_Click;
            }
         }
      }

      /// <summary>
      /// Both grid subscriptions, MouseClick and KeyPress, are detached from the old grid and
      /// attached to the new one together, so replacing the grid never leaves one event wired to
      /// the previous instance.
      /// </summary>
      internal C1FlexGrid c1fg
      {
         get { return this.c1fg_; }
         set
         {
            if (this.c1fg_ != null)
            {
               this.c1fg_.MouseClick -= c1fg_MouseClick;
               this.c1fg_.KeyPress -= c1fg_KeyPress;
            }
            this.c1fg_ = value;
            if (this.c1fg_ != null)
            {
               this.c1fg_.MouseClick += c1fg_MouseClick;
               this.c1fg_.KeyPress += c1fg_KeyPress;
            }
         }
      }
      #endregion

      #region  フィールド

      /// <summary>
      /// Starts at -1 until the constructor stores the caller's id.
      /// </summary>
      private Int32 customer_id_ = -1;

      /// <summary>
      /// Created empty here and created again in the constructor; nothing is loaded into it at
      /// construction.
      /// </summary>
      private DataTable customer_names_table_ = new DataTable();
      #endregion

      #region プロパティ
      #endregion

      #region 初期化
      public DialogVisitMemoList(int customer_id)
      {
         this.Load += DialogVisitMemoList_Load;
         this.Shown += DialogVisitMemoList_Shown;
         this.customer_id_ = -1;
         this.customer_names_table_ = new DataTable();
         InitializeComponent();

         // Stored after InitializeComponent, so the Load and Shown handlers that run later see the
         // real id rather than -1.
         this.customer_id_ = customer_id;
      }

      /// <summary>
      /// base.Dispose runs in finally, so it is reached even if disposing the component container
      /// throws.
      /// </summary>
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
      #endregion

      #region メソッド
      #endregion

      #region イベント

      private void btn_close_Click(object sender, EventArgs e)
      {
         // When the form is shown with ShowDialog, Close ends the modal loop and the caller
         // receives DialogResult.Cancel.
         this.Close();


      }

      #endregion
   }
}
