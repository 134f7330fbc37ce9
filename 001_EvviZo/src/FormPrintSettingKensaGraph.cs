/*
 * A dialog for choosing an approver. attending_title holds three fixed approver titles, and
 * attending_select starts empty. setAttendingSelector refills a combo box from ClinicSettings, and
 * the two radio-button handlers pass their events on to the rbtn_*_Changed methods.
 */
using System;
using System.Collections.Generic;
using Microsoft.VisualBasic;
using System.Windows.Forms;

using EvviZo;
using main = w.ClinicSettings;

namespace EvviZo
{
  public partial  class FormPrintSettingKensaGraph : System.Windows.Forms.Form {
	#region ローカル 変数

	/// <summary>
	/// 承認者のタイトル
	/// </summary>
	static readonly string[] attending_title = new string[] {
		"院長",
		"主治医",
		"担当獣医師"
	};


    internal string attending_select = "";
	#endregion

    public FormPrintSettingKensaGraph() {
            this.Load += FormPrintSettingKensaGraph_Load;

			//初期化処理
			attending_select = "";
			//設計画面で追加したコントロールの初期化を行います
			InitializeComponent();

        }

		//判子種類
		private void setAttendingSelector(ComboBox combo, bool is_embryos = false) {
			// Clearing first keeps repeated calls from adding duplicate entries.
			combo.Items.Clear();
            if (is_embryos) {
                combo.Items.AddRange(main.getEmbryos());
            } else {
				// The director is added first, so index 0 is the director and the veterinarians
				// follow in the order GetVeterinarys returns them.
				var items = new List<string>();
                items.Add(main.GetDirector());
                items.AddRange(main.GetVeterinarys());
                combo.Items.AddRange(items.ToArray());
			}
		}

		/// <summary>
		/// Setting DialogResult on a form shown with ShowDialog closes it, so no Close call is
		/// needed here.
		/// </summary>
		private void msg_btnClickHandler(object eventSender, EventArgs eventArgs) {
			this.DialogResult = DialogResult.Cancel;
		}



		/// <summary>
		/// 院長
		/// </summary>
		private void rbtn_director_CheckedChanged(object eventSender, EventArgs eventArgs) {
			rbtn_director_Changed(eventSender, eventArgs);
		}

		private void rbtn_attending_CheckedChanged(object eventSender, EventArgs eventArgs) {
			rbtn_attending_Changed(eventSender, eventArgs);
		}
       

		private void cbbx_attending_SelectedIndexChanged(object eventSender, EventArgs eventArgs) {
        }
    }
}
