using System;
using Microsoft.VisualBasic;
using System.Windows.Forms;


using EvviZo;

namespace EvviZo
{
   public partial class FormPrintSettingReceipt : System.Windows.Forms.Form {
        #region ローカル 変数

		/// <summary>
		/// 領収証区分
		/// </summary>
		static readonly string[] receipt_proviso = new string[] {
			"代金として",
			"内金として",
			"処方代と",
			"検査代と"
		};

		/// <summary>
		/// 領収書の種類
		/// </summary>
		private ReceiptType eReceiptType;

		/// <summary>
		/// 通常領収書
		/// </summary>
		public enum ReceiptType
		{
			Normal,

			/// <summary>
			/// 保証金精算
			/// </summary>
			DepositWithdrawal
        }

		/// <summary>
		/// 年齢
		/// </summary>
		public  int age;
		/// <summary>
		/// 通し番号
		/// </summary>
		public int sequential_no;
		/// <summary>
		/// 保証金システム有効
		/// </summary>
		private bool enableDeposit;
        #endregion

		/// <summary>
		/// is_deposit turns on deposit settlement; enableDeposit stays false until the controls
		/// have been built.
		/// </summary>
		public FormPrintSettingReceipt(ReceiptType receipt_type,bool is_deposit) {
            this.Load += prevctrl_Load;
			//初期化処理
			enableDeposit = false;

			//設計画面で追加したコントロールの初期化を行います
			InitializeComponent();


			//領収書の種類
			this.eReceiptType = receipt_type;

			enableDeposit = is_deposit;


		}

		/// <summary>
		/// 領収書印刷設定 キャンセルボタン
		/// </summary>
		private void DestButtonClickHandler(System.Object sender,System.EventArgs e) {
			// Cancel is set before Close, so the caller sees Cancel and not the default result.
			DialogResult = DialogResult.Cancel;
			this.Close();
		}
    }
}
