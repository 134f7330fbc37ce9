/*
 * Builds the call-history layout: the title, grid, display-type list and buttons.
 */
using System.Drawing;
using System.Windows.Forms;

namespace EvviZo
{
	partial class DialogCallingHistory
	{
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.lbl_title = new Label();
			this.c1fg_call_history = new C1.Win.C1FlexGrid.C1FlexGrid();
			this.pnl_aloha_3min = new Panel();
			this.Label2 = new Label();
			this.Label1 = new Label();
			this.cbbx_disp_type = new ComboBox();
			this.Panel1 = new Panel();
			this.btn_close = new Button();
			this.btn_add_reserve = new Button();
			this.btn_add_cust = new Button();
			this.btn_add_friend = new Button();
			this.btn_dummy = new Button();
			this.C1SizerLight1 = new C1.Win.C1Sizer.C1SizerLight(this.components);
			this.btn_load_aloha_mem = new Button();
			this.lbl_nd_progress = new Label();
			this.SuspendLayout();
			//
			// lbl_title
			//
			this.lbl_title.Location = new Point(12, 12);
			this.lbl_title.Name = "lbl_title";
			this.lbl_title.Size = new Size(240, 20);
			this.lbl_title.Text = "着信履歴";
			this.Controls.Add(this.lbl_title);
			//
			// c1fg_call_history
			//
			this.c1fg_call_history.Location = new Point(12, 40);
			this.c1fg_call_history.Name = "c1fg_call_history";
			this.c1fg_call_history.Size = new Size(560, 240);
			this.Controls.Add(this.c1fg_call_history);
			//
			// Label2
			//
			this.Label2.Location = new Point(12, 288);
			this.Label2.Name = "Label2";
			this.Label2.Size = new Size(240, 20);
			this.Controls.Add(this.Label2);
			//
			// Label1
			//
			this.Label1.Location = new Point(12, 316);
			this.Label1.Name = "Label1";
			this.Label1.Size = new Size(240, 20);
			this.Controls.Add(this.Label1);
			//
			// cbbx_disp_type
			//
			this.cbbx_disp_type.Location = new Point(12, 344);
			this.cbbx_disp_type.Name = "cbbx_disp_type";
			this.cbbx_disp_type.Size = new Size(200, 20);
			this.cbbx_disp_type.DropDownStyle = ComboBoxStyle.DropDownList;
			this.cbbx_disp_type.Items.AddRange(new object[] { "表形式", "アローハ" });
			this.Controls.Add(this.cbbx_disp_type);
			//
			// btn_close
			//
			this.btn_close.Location = new Point(12, 372);
			this.btn_close.Name = "btn_close";
			this.btn_close.Size = new Size(120, 24);
			this.btn_close.Text = "閉じる";
			this.btn_close.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_close);
			//
			// btn_add_reserve
			//
			this.btn_add_reserve.Location = new Point(12, 404);
			this.btn_add_reserve.Name = "btn_add_reserve";
			this.btn_add_reserve.Size = new Size(120, 24);
			this.btn_add_reserve.Text = "予約登録";
			this.btn_add_reserve.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_add_reserve);
			//
			// btn_add_cust
			//
			this.btn_add_cust.Location = new Point(12, 436);
			this.btn_add_cust.Name = "btn_add_cust";
			this.btn_add_cust.Size = new Size(120, 24);
			this.btn_add_cust.Text = "顧客登録";
			this.btn_add_cust.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_add_cust);
			//
			// btn_add_friend
			//
			this.btn_add_friend.Location = new Point(12, 468);
			this.btn_add_friend.Name = "btn_add_friend";
			this.btn_add_friend.Size = new Size(120, 24);
			this.btn_add_friend.Text = "知人登録";
			this.btn_add_friend.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_add_friend);
			//
			// btn_dummy
			//
			this.btn_dummy.Location = new Point(588, 12);
			this.btn_dummy.Name = "btn_dummy";
			this.btn_dummy.Size = new Size(120, 24);
			this.btn_dummy.Text = "";
			this.btn_dummy.Visible = false;
			this.btn_dummy.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_dummy);
			//
			// btn_load_aloha_mem
			//
			this.btn_load_aloha_mem.Location = new Point(588, 44);
			this.btn_load_aloha_mem.Name = "btn_load_aloha_mem";
			this.btn_load_aloha_mem.Size = new Size(120, 24);
			this.btn_load_aloha_mem.Text = "アローハ履歴読込";
			this.btn_load_aloha_mem.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_load_aloha_mem);
			//
			// lbl_nd_progress
			//
			this.lbl_nd_progress.Location = new Point(588, 76);
			this.lbl_nd_progress.Name = "lbl_nd_progress";
			this.lbl_nd_progress.Size = new Size(240, 20);
			this.Controls.Add(this.lbl_nd_progress);
			//
			// pnl_aloha_3min
			//
			this.pnl_aloha_3min.Location = new Point(588, 384);
			this.pnl_aloha_3min.Name = "pnl_aloha_3min";
			this.pnl_aloha_3min.Size = new Size(200, 8);
			this.Controls.Add(this.pnl_aloha_3min);
			//
			// Panel1
			//
			this.Panel1.Location = new Point(588, 400);
			this.Panel1.Name = "Panel1";
			this.Panel1.Size = new Size(200, 8);
			this.Controls.Add(this.Panel1);
			//
			// DialogCallingHistory
			//
			this.AutoScaleDimensions = new SizeF(6F, 12F);
			this.AutoScaleMode = AutoScaleMode.Font;
			this.ClientSize = new Size(1160, 512);
			this.Name = "DialogCallingHistory";
			this.StartPosition = FormStartPosition.CenterParent;
			this.Text = "着信履歴";
			this.ResumeLayout(false);
		}
	}
}
