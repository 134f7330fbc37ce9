/*
 * Modal three-choice dialog. Each button stores its SelectBtn in select_btn and closes the form.
 * ShowSelectDialog shows it modally with MDIParentStart as owner and returns the stored choice
 * once it closes.
 */
using System;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	public partial class DialogVisitorIsNothing : global::System.Windows.Forms.Form
	{
		//ボタン選択時のコマンド
		public enum SelectBtn
		{
			Visit,
			NotVisit,
			Cancel
		}

		/// <summary>
		/// Starts as Cancel, so closing the form without pressing a button returns Cancel.
		/// </summary>
		private SelectBtn select_btn = SelectBtn.Cancel;
		private string pet_name;

		private global::w.CustomerRecord app;
		private global::w.PetRecord pl;
		internal DialogVisitorIsNothing(global::w.CustomerRecord app, global::w.PetRecord pl)
		{
			Load += DialogVisitorIsNothing_Load;
			Shown += DialogVisitorIsNothing_Shown;
			pet_name = "";
			InitializeComponent();
			this.app = app;
			this.pl = pl;
		}
		internal DialogVisitorIsNothing(global::w.CustomerRecord app, global::w.PetRecord pl, string PetName)
		{
			Load += DialogVisitorIsNothing_Load;
			Shown += DialogVisitorIsNothing_Shown;
			pet_name = "";
			InitializeComponent();
			this.app = app;
			this.pl = pl;
			this.pet_name = PetName;
		}
		/// <summary>
		/// フォーム表示
		/// </summary>
		private void DialogVisitorIsNothing_Shown(object sender, System.EventArgs e)
		{
		}
		internal SelectBtn ShowSelectDialog()
		{
			// Blocks until the form closes; the button handlers set select_btn before closing.
			this.ShowDialog((System.Windows.Forms.IWin32Window)global::EvviZo.My.MyProject.Forms.MDIParentStart);
			return this.select_btn;
		}
		private void btn_visit_Click(object sender, System.EventArgs e)
		{
			this.select_btn = SelectBtn.Visit;
			this.Close();
		}
		private void btn_not_visit_Click(object sender, System.EventArgs e)
		{
			this.select_btn = SelectBtn.NotVisit;
			this.Close();
		}
		private void btn_cancel_Click(object sender, System.EventArgs e)
		{
			this.select_btn = SelectBtn.Cancel;
			this.Close();
		}
	}
}
