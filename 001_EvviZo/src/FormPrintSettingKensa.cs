/*
 * A dialog that takes a list of print-form names, keeps it in print_typical and hands the user's
 * choice back through the public typical_select field. Cancelling leaves typical_select empty and
 * closes the form. select_typical turns a display name from ALL into its matching form code, or
 * into an empty string when nothing matches.
 */
using System;
using Microsoft.VisualBasic;
using System.Windows.Forms;
 using EvviZo;

namespace EvviZo
{
   public partial class FormPrintSettingKensa : System.Windows.Forms.Form {
		#region ローカル 変数
		/// <summary>
		/// 印刷物の形態
		/// </summary>
		private string[] print_typical;
		/// <summary>
		/// 選択した印刷物の形態
		/// </summary>
		public string typical_select;
		#endregion


        /// <summary>
        /// typical_select is reset before InitializeComponent, so any handler raised while the
        /// controls are built sees an empty choice.
        /// </summary>
        public FormPrintSettingKensa(string[] typicals) {
			
            // The Load handler is attached before InitializeComponent, so it is in place before
            // the form is first shown.
            this.Load += Form_Load;


			//印刷物の形態
			typical_select = "";

			//設計画面で追加したコントロールの初期化を行います
			InitializeComponent();

			//印刷物の形態
			print_typical = typicals;
		}

		//キャンセルボタン
		private void btn_Click(System.Object sender,System.EventArgs e) {
			// Clearing the result lets the caller read an empty typical_select as a cancelled
			// dialog.
			typical_select = "";
			this.Close();
		}

		//印刷物のラジオボタン選択時
		private string select_typical(string typical_name) {
			
			// This stays empty when typical_name equals none of the nine ALL names, so an unknown
			// name returns an empty string.
			string InputTypical = "";
			// Each case compares with an ALL field through a when guard, and the cases are tried
			// top to bottom, so the first equal name wins; for example, a name equal to
			// ALL.typical_kensa_print_name yields ALL.typical_kensa_print.
			switch (typical_name) {
                    //検査結果詳細印刷
				case var _ when typical_name == ALL.typical_kensa_detail_print_name:
					
						InputTypical = ALL.typical_kensa_detail_print;
						break;
                    //検査結果印刷
				case var _ when typical_name == ALL.typical_kensa_print_name:
                    
                        InputTypical = ALL.typical_kensa_print;
						break;
                    //外注検査結果印刷
				case var _ when typical_name == ALL.typical_gaichu_kensa_print_name:
                   
                        InputTypical = ALL.typical_gaichu_kensa_print;
						break;
                    //検査受付票印刷
				case var _ when typical_name == ALL.typical_kensa_ukeharai_name:

                        InputTypical = ALL.typical_kensa_ukeharai;
						break;
                    //外注検査受付票印刷
				case var _ when typical_name == ALL.typical_gaichu_kensa_ukeharai_name:
                      
                        InputTypical = ALL.typical_gaichu_kensa_ukeharai;
						break;
                    //検査デフォ変更
				case var _ when typical_name == ALL.typical_kensa_default_change_name:
               
                        InputTypical = ALL.typical_kensa_default_change;
						break;
                    //放射線検査情報印刷
				case var _ when typical_name == ALL.typical_houshasen_print_name:
              
                        InputTypical = ALL.typical_houshasen_print;
						break;
                    //放射線読影印刷
				case var _ when typical_name == ALL.typical_houshasen_yomishou_print_name:
                 
                        InputTypical = ALL.typical_houshasen_yomishou_print;
						break;
                    //放射線操作日誌
				case var _ when typical_name == ALL.typical_houshasen_souzanisshi_print_name:
                   
                        InputTypical = ALL.typical_houshasen_souzanisshi_print;
						break;
			}
			return InputTypical;
		}
	}
}
