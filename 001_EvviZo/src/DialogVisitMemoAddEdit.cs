/*
 * Modal dialog for adding or editing a visit memo. It can be built in two ways: from a
 * w.CustomerRecord and a w.PetRecord, or from a DataRow and a w.PetRecord. Both constructors clear
 * every field, build the controls, then store only their own pair. Which of visit_ and
 * visitmemo_row_ is non-null therefore shows which constructor was used. Load and Shown handlers
 * are subscribed. The cancel button only sets DialogResult.
 */
using System;
using System.Data;
using System.Windows.Forms;

namespace EvviZo
{
   /// <summary>
   /// 来院メモ追加編集ダイアログ
   /// </summary>
   public partial class DialogVisitMemoAddEdit : Form
   {
      #region コントロール
      private System.ComponentModel.IContainer components = null;
      internal Panel Panel1;
      internal Button btn_dummy;
      private Button btn_cancel_;
      private Button btn_ok_;
      internal Label Label1;
      internal Label Label2;
      internal TextBox tbx_visit_memo;
      internal Label lbl_karte_no;
      internal Label lbl_pet_name;
      internal Label Label3;
      internal Label Label4;
      internal Label Label5;

      /// <summary>
      /// The setter moves the btn_cancel_Click subscription to the new button, so a replaced button
      /// no longer cancels the dialog.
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
      /// Same rewiring rule for btn_ok_Click.
      /// </summary>
      internal Button btn_ok
      {
         get { return this.btn_ok_; }
         set
         {
            if (this.btn_ok_ != null)
            {
               this.btn_ok_.Click -= btn_ok_Click;
            }
            this.btn_ok_ = value;
            if (this.btn_ok_ != null)
            {
               this.btn_ok_.Click += btn_ok_Click;
            }
         }
      }
      #endregion

      #region フィールド
      /// <summary>
      /// Set only by the constructor that takes a w.CustomerRecord; it stays null when the DataRow
      /// constructor is used.
      /// </summary>
      private w.CustomerRecord visit_ = null;
      private w.PetRecord visitmemo_ = null;
      /// <summary>
      /// Set only by the DataRow constructor; it stays null when the w.CustomerRecord constructor
      /// is used.
      /// </summary>
      private DataRow visitmemo_row_ = null;
      /// <summary>
      /// Internal, so code in the same assembly can read it after the dialog closes; it is false
      /// after either constructor.
      /// </summary>
      internal Boolean is_done_ = false;
      #endregion

      #region プロパティ
      #endregion

      #region 初期化
      internal DialogVisitMemoAddEdit(w.CustomerRecord visit, w.PetRecord visitmemo)
      {
         this.Load += DialogVisitMemoAddEdit_Load;
         this.Shown += DialogVisitMemoAddEdit_Shown;
         // These resets repeat the field initializers, so both constructors begin from the same
         // empty state before their arguments are stored.
         this.visit_ = null;
         this.visitmemo_ = null;
         this.visitmemo_row_ = null;
         this.is_done_ = false;
         InitializeComponent();

         this.visit_ = visit;
         this.visitmemo_ = visitmemo;
      }

      internal DialogVisitMemoAddEdit(DataRow visitmemo_row, w.PetRecord visitmemo)
      {
         this.Load += DialogVisitMemoAddEdit_Load;
         this.Shown += DialogVisitMemoAddEdit_Shown;
         this.visit_ = null;
         this.visitmemo_ = null;
         this.visitmemo_row_ = null;
         this.is_done_ = false;
         InitializeComponent();

         // visit_ is left null here, which is what tells this instance apart from one built with a
         // w.CustomerRecord.
         this.visitmemo_row_ = visitmemo_row;
         this.visitmemo_ = visitmemo;
      }

      /// <summary>
      /// base.Dispose runs in finally, so the form is still disposed if disposing the component
      /// container throws.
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

      #region イベントコールバック

      private void btn_cancel_Click(object sender, EventArgs e)
      {
         // On a form shown with ShowDialog, setting DialogResult to a value other than None closes
         // the form, and ShowDialog returns Cancel to the caller.
         this.DialogResult = DialogResult.Cancel;
      }
      #endregion
   }
}
