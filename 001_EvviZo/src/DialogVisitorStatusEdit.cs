/*
 * Popup for choosing a visitor status. It gets a drop shadow through CreateParams and paints a
 * vertical gradient. It closes on losing activation, leaving select_action at None. Each button
 * sets select_action and closes through CloseForm, which unhooks the Deactivate handler first.
 * select_action and visitor_id are public so they can be read after the form closes.
 */
using System;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	public partial class DialogVisitorStatusEdit : global::System.Windows.Forms.Form
	{
		public enum SelectAction
		{
			None,
			Waiting,
			UnderExam,
			EndExam
		}

		private System.Drawing.Point start_pos;
		public int visitor_id;
		private FormReceptionEpark.VisitorStatus visitor_status;
		private System.Windows.Forms.Button sender_btn;
		public SelectAction select_action;

		private static readonly int CS_DROPSHADOW = 131072;

		/// <summary>
		/// ドロップシャドウ設定用
		/// </summary>
		protected override global::System.Windows.Forms.CreateParams CreateParams
		{
			get
			{
				global::System.Windows.Forms.CreateParams cp = base.CreateParams;
				// OR keeps the base class styles and adds the shadow bit.
				cp.ClassStyle = cp.ClassStyle | CS_DROPSHADOW;
				return cp;
			}
		}

		public DialogVisitorStatusEdit(System.Drawing.Point startpos, int visitor_id, FormReceptionEpark.VisitorStatus visitor_status, System.Windows.Forms.Button sender_btn)
		{
			Shown += DialogVisitorStatusEdit_Shown;
			this.Paint += DialogVisitorStatusEdit_Paint;
			Deactivate += DialogVisitorStatusEdit_Deactivate;
			Load += DialogVisitorStatusEdit_Load;
			// Stays None unless a button picks an action.
			this.select_action = SelectAction.None;
			InitializeComponent();
			start_pos = startpos;
			this.visitor_id = visitor_id;
			this.visitor_status = visitor_status;
			this.sender_btn = sender_btn;
		}
		private void DialogVisitorStatusEdit_Shown(object sender, System.EventArgs e)
		{
			// Moves focus onto btn_dummy rather than an action button.
			this.btn_dummy.Focus();
		}
		private void DialogVisitorStatusEdit_Deactivate(object sender, System.EventArgs e)
		{
			// Clicking elsewhere closes the form with select_action unchanged.
			this.Close();
		}
		private void CloseForm()
		{
			// Unhooked first so this handler does not also call Close while the close is in
			// progress.
			Deactivate -= DialogVisitorStatusEdit_Deactivate;
			this.Close();
		}
		/// <summary>
		/// フォームのイベント
		/// </summary>
		private void DialogVisitorStatusEdit_Paint(object sender, global::System.Windows.Forms.PaintEventArgs e)
		{
			this.SetGradation(e.Graphics, System.Drawing.Drawing2D.LinearGradientMode.Vertical);
		}
		/// <summary>
		/// グラデーション設定
		/// </summary>
		private void SetGradation(System.Drawing.Graphics grp, System.Drawing.Drawing2D.LinearGradientMode mode)
		{
			try
			{
				// Vertical mode runs from white at the top to w.ac.colorB1 at the bottom. A
				// zero-size ClientRectangle makes the brush constructor throw.
				var fill = new System.Drawing.Drawing2D.LinearGradientBrush(this.ClientRectangle, System.Drawing.Color.White, global::w.ac.colorB1, mode);
				grp.FillRectangle(fill, this.ClientRectangle);
			}
			catch (System.Exception ex)
			{
				// The exception is recorded and cleared in the Visual Basic error state, then
				// ignored, so painting never throws and the form is just left unfilled.
				global::Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex);
				var ex2 = ex;
				global::Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
			}
		}
		/// <summary>
		/// 待ち
		/// </summary>
		private void btn_wait_Click(object sender, System.EventArgs e)
		{
			this.select_action = SelectAction.Waiting;
			CloseForm();
		}
		/// <summary>
		/// 診察中
		/// </summary>
		private void btn_under_exam_Click(object sender, System.EventArgs e)
		{
			this.select_action = SelectAction.UnderExam;
			CloseForm();
		}
		/// <summary>
		/// 終了
		/// </summary>
		private void btn_end_Click(object sender, System.EventArgs e)
		{
			this.select_action = SelectAction.EndExam;
			CloseForm();
		}
	}
}
