/*
 * Shows a customer name, karte_no value and pet name in a modal dialog and asks how to start
 * consultation reception. The three strings are stored by the constructor and copied into their
 * labels only in the Load handler. Each button's click handler records a Result value in result_
 * and closes the form. The hiding ShowDialog runs the modal loop and then returns result_ instead
 * of the usual DialogResult. Because result_ starts as Cancel, closing the window any way other
 * than the three buttons yields Cancel.
 */
using System;
using System.Windows.Forms;

namespace EvviZo
{
   public partial class DialogVisitConsultStart : Form
   {
      #region "コントロール"
      private System.ComponentModel.IContainer components = null;
      internal Label Label3;
      internal Label Label2;
      internal Label lbl_petname;
      internal Label lbl_custname;
      internal Label lbl_karte_no;
      internal Label Label4;
      internal Panel Panel1;
      private Button btn_cancel_;
      private Button btn_changeonly_;
      private Button btn_change_move_;
      internal PictureBox pbx_icon;
      internal Label lbl_msg;

      /// <summary>
      /// Reassigning the button moves the btn_cancel_Click subscription from the old instance to
      /// the new one, so a replaced button stops triggering it and reassigning the same button
      /// still leaves one subscription.
      /// </summary>
      internal Button btn_cancel
      {
         get { return this.btn_cancel_; }
         set
         {
            if (this.btn_cancel_ != null)
            {
               this.btn_cancel_.Click -= btn_cancel_Click;
            }
            this.btn_cancel_ = value;
            if (this.btn_cancel_ != null)
            {
               this.btn_cancel_.Click += btn_cancel_Click;
            }
         }
      }

      /// <summary>
      /// Same rewiring rule as btn_cancel, here for btn_changeonly_Click.
      /// </summary>
      internal Button btn_changeonly
      {
         get { return this.btn_changeonly_; }
         set
         {
            if (this.btn_changeonly_ != null)
            {
               this.btn_changeonly_.Click -= btn_changeonly_Click;
            }
            this.btn_changeonly_ = value;
            if (this.btn_changeonly_ != null)
            {
               this.btn_changeonly_.Click += btn_changeonly_Click;
            }
         }
      }

      /// <summary>
      /// Same rewiring rule as btn_cancel, here for btn_change_move_Click.
      /// </summary>
      internal Button btn_change_move
      {
         get { return this.btn_change_move_; }
         set
         {
            if (this.btn_change_move_ != null)
            {
               this.btn_change_move_.Click -= btn_change_move_Click;
            }
            this.btn_change_move_ = value;
            if (this.btn_change_move_ != null)
            {
               this.btn_change_move_.Click += btn_change_move_Click;
            }
         }
      }
      #endregion

      #region "フィールド"
      /// <summary>
      /// Default answer; it stays Cancel unless a button handler overwrites it before the dialog
      /// closes.
      /// </summary>
      private Result result_ = Result.Cancel;
      private string pet_name_;
      private string karte_no_;
      private string cust_name_;
      #endregion

      #region "プロパティ"
      #endregion

      #region "他クラス"

      public enum Result
      {
         /// <summary>
         /// 今の画面を移動して相談受付を開始する
         /// </summary>
         ChangeAndMove,
         /// <summary>
         /// 今の画面を移動しないで相談受付を開始する
         /// </summary>
         ChangeOnly,
         /// <summary>
         /// キャンセル
         /// </summary>
         Cancel,
      }
      #endregion

      #region "初期化"

      public DialogVisitConsultStart(string custname, string karte_no, string petname)
      {
         // The Load handler is subscribed before the controls exist; it only runs when the form is
         // first shown, by which time InitializeComponent has created the labels.
         this.Load += DialogVisitConsultStart_Load;
         this.result_ = Result.Cancel;
         InitializeComponent();

         // The values are only kept here; the labels may not be filled in the constructor, so
         // DialogVisitConsultStart_Load writes them later.
         this.cust_name_ = custname;
         this.karte_no_ = karte_no;
         this.pet_name_ = petname;
      }

      /// <summary>
      /// The finally block makes base.Dispose run even if disposing the component container throws.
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

      #region "メソッド"

      /// <summary>
      /// Declared with new, so this hides Form.ShowDialog: only a call through a
      /// DialogVisitConsultStart reference returns Result, while a call through a Form reference
      /// gets the base DialogResult.
      /// </summary>
      public new Result ShowDialog()
      {
         //表示
         base.ShowDialog();
         
         // The base return value is discarded; result_ holds whichever button was clicked last, or
         // Cancel if none was.
         return this.result_;
      }

      #endregion

      #region "イベントコールバック"
      private void DialogVisitConsultStart_Load(object sender, EventArgs e)
      {
         lbl_custname.Text = this.cust_name_;
         lbl_karte_no.Text = this.karte_no_;
         lbl_petname.Text = this.pet_name_;
      }
      #endregion

      private void btn_cancel_Click(object sender, EventArgs e)
      {
         //操作
         this.result_ = Result.Cancel;
         // Closing ends the modal loop, so ShowDialog returns with result_ already set to Cancel.
         this.Close();
      }

      private void btn_changeonly_Click(object sender, EventArgs e)
      {
         //操作
         this.result_ = Result.ChangeOnly;
         // Sets ChangeOnly before Close, so ShowDialog reports it as soon as the modal loop ends.
         this.Close();
      }

      private void btn_change_move_Click(object sender, EventArgs e)
      {
         //操作
         this.result_ = Result.ChangeAndMove;
         // Sets ChangeAndMove before Close, so ShowDialog reports it as soon as the modal loop
         // ends.
         this.Close();
      }
   }
}
