/*
 * A dialog that takes a chart number and attending name, and exposes the chosen attending number
 * and a change-all flag as internal fields for the caller to read.
 */
using System;
using System.Windows.Forms;
namespace EvviZo
{

	public partial class DialogChangeAttending : Form
	{

		// 呼び出し元から受け取ったカルテ番号
		internal string karte_no;

		// 呼び出し元から受け取った担当者名
		internal string attending_name;

		// 選択された担当者番号
		internal int attending_no = 0;

		// すべて変更するかどうか
		internal bool is_change_all = false;

		internal DialogChangeAttending(string karte_no, string attending_name)
		{
			Load += DialogChangeAttending_Load;

			// この呼び出しはデザイナーで必要です。
			InitializeComponent();

			this.karte_no = karte_no;
			this.attending_name = attending_name;
		}

		// =======================================================
		//   キャンセルクリックされたら実行する
		// =======================================================
		private void btn_cancel_Click(object sender, EventArgs e)
		{
			// Sets Cancel so that ShowDialog returns Cancel and the caller ignores attending_no
			// and is_change_all.
			this.DialogResult = System.Windows.Forms.DialogResult.Cancel;
			this.Close();
		}
	}
}
