/*
 * Shows a popup action menu for one visitor and reports which action the user picked. The
 * constructor stores context from the caller: a start position, the visitor id and status, two
 * flags, the button that opened the menu, and a product value. Each button click records a
 * SelectAction in select_action and closes the form. The caller reads select_action afterwards. If
 * the form loses activation first, it closes with select_action still None. The form paints a
 * vertical gradient and asks the window class for a drop shadow.
 */
using System;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using C1.Win.C1Command;

namespace EvviZo
{
	public partial class DialogVisitorActionButton
	{
		/// <summary>
		/// Result of the menu, read from select_action once the form has closed.
		/// </summary>
		public enum SelectAction
		{
			None = 0,
			UnderExam,
			UnderExamViewOnly,
			Skip,
			Hospitalization,
			Account,
			EditVisitType,
			EditPurpose,
			EditStatus,
			Waiting,
			EndExam,
			EndExamAndAccount,
			Out
		}

		public System.Drawing.Point startpos;
		public int visitor_id;
		public FormReceptionEpark.VisitorStatus visitor_status;
		private bool skip_ok;
		public Button sender_btn;
		internal w.ac.ProductType cls_Productitem;
		private bool okcancelonly;
		/// <summary>
		/// Set to None in the constructor, and changed only by a button click handler.
		/// </summary>
		public SelectAction select_action;

		/// <summary>
		/// ORs CS_DROPSHADOW into the class style that the base form supplies when the window
		/// handle is created, so the shadow is requested from the start.
		/// </summary>
		protected override CreateParams CreateParams
		{
			get
			{
				CreateParams myCp = base.CreateParams;
				myCp.ClassStyle = myCp.ClassStyle | CS_DROPSHADOW;
				return myCp;
			}
		}

		/// <summary>
		/// Win32 class style value 0x20000.
		/// </summary>
		private const int CS_DROPSHADOW = 131072;
		// Shadow effect for the form object

		internal DialogVisitorActionButton(Point d, int f, FormReceptionEpark.VisitorStatus i, bool j, Button k, w.ac.ProductType l, bool m)
		{
			// Handlers are attached and fields are assigned inside the constructor, so they are in
			// place before the form loads or is shown. The argument fields are set after
			// InitializeComponent, so the controls already exist when they are assigned.
			Load += DialogVisitorActionButton_Load;
			Deactivate += DialogVisitorActionButton_Deactivate;
			Shown += DialogVisitorActionButton_Shown;
			Paint += DialogVisitorActionButton_Paint;
			okcancelonly = false;
			select_action = SelectAction.None;
			InitializeComponent();
			startpos = d;
			visitor_id = f;
			visitor_status = i;
			skip_ok = j;
			sender_btn = k;
			cls_Productitem = l;
			okcancelonly = m;
		}

		/// <summary>
		/// Clicking outside the popup deactivates it, and this closes it without a selection.
		/// </summary>
		private void DialogVisitorActionButton_Deactivate(object sender, System.EventArgs e)
		{
			Close();
		}

		/// <summary>
		/// Unsubscribes Deactivate before closing, so that closing after a selection does not run
		/// the Deactivate handler and call Close a second time.
		/// </summary>
		private void closebyLeave()
		{
			Deactivate -= DialogVisitorActionButton_Deactivate;
			Close();
		}

		private void DialogVisitorActionButton_Paint(object sender, PaintEventArgs e)
		{
			DrawGradation(e.Graphics, LinearGradientMode.Vertical);
		}

		/// <summary>
		/// In Vertical mode, the brush fades from white at the top of ClientRectangle to
		/// w.ac.colorB1 at the bottom. Any exception is swallowed, so a failed paint leaves the
		/// default background.
		/// </summary>
		private void DrawGradation(System.Drawing.Graphics d, System.Drawing.Drawing2D.LinearGradientMode f)
		{
			try
			{
				var i = new System.Drawing.Drawing2D.LinearGradientBrush(ClientRectangle, Color.White, w.ac.colorB1, f);
				// グラデーションを描くコード
				d.FillRectangle(i, ClientRectangle);
			}
			catch (Exception ex)
			{
				// The exception is recorded with the Visual Basic error state and then cleared.
				// Nothing further is done with it.
				ProjectData.SetProjectError(ex);
				Exception j = ex;
				ProjectData.ClearProjectError();
			}
		}

		/// <summary>
		/// Each click handler assigns its action before closebyLeave, so the value is set by the
		/// time the caller regains control.
		/// </summary>
		private void btn_under_exam_Click(object sender, System.EventArgs e)
		{
			select_action = SelectAction.UnderExam;
			closebyLeave();
		}

		private void btn_under_exam_viewonly_Click(object sender, EventArgs e)
		{
			select_action = SelectAction.UnderExamViewOnly;
			closebyLeave();
		}

		private void btn_skip_Click(object sender, System.EventArgs e)
		{
			select_action = SelectAction.Skip;
			closebyLeave();
		}

		private void btn_hosp_Click(object sender, System.EventArgs e)
		{
			select_action = SelectAction.Hospitalization;
			closebyLeave();
		}

		private void btn_account_Click(object sender, System.EventArgs e)
		{
			select_action = SelectAction.Account;
			closebyLeave();
		}

		private void btn_edit_visitor_type_Click(object sender, System.EventArgs e)
		{
			select_action = SelectAction.EditVisitType;
			closebyLeave();
		}

		private void btn_edit_purpose_Click(object sender, System.EventArgs e)
		{
			select_action = SelectAction.EditPurpose;
			closebyLeave();
		}

		private void btn_edit_status_Click(object sender, EventArgs e)
		{
			select_action = SelectAction.EditStatus;
			closebyLeave();
		}

		private void btn_chg_waiting_Click(object sender, System.EventArgs e)
		{
			select_action = SelectAction.Waiting;
			closebyLeave();
		}

		private void btn_end_exam_Click(object sender, System.EventArgs e)
		{
			select_action = SelectAction.EndExam;
			closebyLeave();
		}

		private void btn_end_exam_and_account_Click(object sender, EventArgs e)
		{
			select_action = SelectAction.EndExamAndAccount;
			closebyLeave();
		}

		private void btn_out_Click(object sender, System.EventArgs e)
		{
			select_action = SelectAction.Out;
			closebyLeave();
		}

		/// <summary>
		/// Raising the height by one pixel and restoring it forces the form to resize twice; for
		/// example, a height of 200 becomes 201 and then 200 again. checked throws
		/// OverflowException only if the height is int.MaxValue.
		/// </summary>
		private void pnl_consult_MouseEnter(object sender, EventArgs e)
		{
			var ssize = Size;
			Size = new Size(Size.Width, checked(ssize.Height + 1));
			Size = new Size(Size.Width, ssize.Height);
		}

		private void pnl_status_MouseEnter(object sender, EventArgs e)
		{
			var ssize = Size;
			Size = new Size(Size.Width, checked(ssize.Height + 1));
			Size = new Size(Size.Width, ssize.Height);
		}

		private void pnl_blank1_MouseEnter(object sender, EventArgs e)
		{
			var ssize = Size;
			Size = new Size(Size.Width, checked(ssize.Height + 1));
			Size = new Size(Size.Width, ssize.Height);
		}

		private void pnl_account_MouseEnter(object sender, EventArgs e)
		{
			var ssize = Size;
			Size = new Size(Size.Width, checked(ssize.Height + 1));
			Size = new Size(Size.Width, ssize.Height);
		}

		private void pnl_edit_MouseEnter(object sender, EventArgs e)
		{
			var ssize = Size;
			Size = new Size(Size.Width, checked(ssize.Height + 1));
			Size = new Size(Size.Width, ssize.Height);
		}

		private void pnl_hosp_MouseEnter(object sender, EventArgs e)
		{
			var ssize = Size;
			Size = new Size(Size.Width, checked(ssize.Height + 1));
			Size = new Size(Size.Width, ssize.Height);
		}

		private void pnl_end_exam_and_account_MouseEnter(object sender, EventArgs e)
		{
			var ssize = Size;
			Size = new Size(Size.Width, checked(ssize.Height + 1));
			Size = new Size(Size.Width, ssize.Height);
		}

		private void pnl_out_MouseEnter(object sender, EventArgs e)
		{
			var ssize = Size;
			Size = new Size(Size.Width, checked(ssize.Height + 1));
			Size = new Size(Size.Width, ssize.Height);
		}

		private void pnl_consult_viewonly_MouseEnter(object sender, EventArgs e)
		{
			var ssize = Size;
			Size = new Size(Size.Width, checked(ssize.Height + 1));
			Size = new Size(Size.Width, ssize.Height);
		}

		/// <summary>
		/// Same one-pixel resize as the other panel handlers.
		/// </summary>
		private void pnl_blank2_MouseEnter(object sender, EventArgs e)
		{
			var ssize = Size;
			Size = new Size(Size.Width, checked(ssize.Height + 1));
			Size = new Size(Size.Width, ssize.Height);
		}
	}
}
