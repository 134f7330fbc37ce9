/*
 * Borderless pop-up form that offers three visit choices. The caller builds it with a screen point
 * and a pet_id, and optionally a bottom-up flag and cust_no, then shows it and reads select_btn
 * after it closes. Load places the form at that point, adds a bordered backdrop label and starts
 * one of two animations. A button click records the choice and closes through do_close. Losing
 * activation closes the form with select_btn still None.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	public partial class DropDownItemReceptionButton : Form
	{
		public static readonly int DEFAULT_HEIGHT = 110;
		/// <summary>
		/// ORed into the window class style in CreateParams, which is read when the window handle
		/// is created.
		/// </summary>
		private static readonly int CS_DROPSHADOW = 131072;

		protected override CreateParams CreateParams
		{
			get
			{
				CreateParams createParams = base.CreateParams;
				createParams.ClassStyle |= CS_DROPSHADOW;
				return createParams;
			}
		}

		private IContainer components;

		public int pet_id;

		/// <summary>
		/// Picks the animation in Load; only the three- and four-argument constructors can set it
		/// true.
		/// </summary>
		private bool is_bottomup;

		private Point m_startpos;

		public string cust_no;

		public enum SelectBtn
		{
			None,
			VisitOnly,
			VisitAndReception,
			VisitAndCust
		}

		/// <summary>
		/// Result for the caller: stays None unless one of the three buttons is clicked before the
		/// form closes.
		/// </summary>
		public SelectBtn select_btn;

		public DropDownItemReceptionButton(Point startpos, int pet_id)
		{
			MouseMove += this.DropDownItems_MouseMove;
			Shown += this.DropDownItems_Shown;
			Deactivate += DropDownItems_Deactivate;
			Paint += this.DropDownItems_Paint;
            Load += DropDownItemReceptionButton_Load;
            is_bottomup = false;
			cust_no = "";
			select_btn = SelectBtn.None;
			InitializeComponent();
			m_startpos = startpos;
			this.pet_id = pet_id;
			is_bottomup = false;
		}

		public DropDownItemReceptionButton(Point startpos, int pet_id, bool is_bottomup)
		{
			MouseMove += this.DropDownItems_MouseMove;
			Shown += this.DropDownItems_Shown;
			Deactivate += DropDownItems_Deactivate;
			Paint += this.DropDownItems_Paint;
            Load += DropDownItemReceptionButton_Load;
            this.is_bottomup = false;
			cust_no = "";
			select_btn = SelectBtn.None;
			InitializeComponent();
			m_startpos = startpos;
			this.pet_id = pet_id;
			this.is_bottomup = is_bottomup;
		}

		public DropDownItemReceptionButton(Point startpos, int pet_id, bool is_bottomup, string cust_no)
		{
			MouseMove += this.DropDownItems_MouseMove;
			Shown += this.DropDownItems_Shown;
			Deactivate += DropDownItems_Deactivate;
			Paint += this.DropDownItems_Paint;
            Load += DropDownItemReceptionButton_Load;
            this.is_bottomup = false;
			this.cust_no = "";
			select_btn = SelectBtn.None;
			InitializeComponent();
			m_startpos = startpos;
			this.pet_id = pet_id;
			this.is_bottomup = is_bottomup;
			this.cust_no = cust_no;
		}

		private void DropDownItemReceptionButton_Load(object sender, EventArgs e)
		{
			// Set here rather than in the constructor so it overrides the CenterParent start
			// position chosen by InitializeComponent; Manual makes Location the exact top-left
			// corner.
			StartPosition = FormStartPosition.Manual;
			Location = m_startpos;
			// A docked, transparent label with a single border fills the form and is sent behind
			// the buttons to draw the outline; it forwards MouseMove so moves over it cause the
			// same resize as moves over the form.
			Label label = new Label();
			label.Text = "";
			label.BackColor = Color.Transparent;
			label.BorderStyle = BorderStyle.FixedSingle;
			label.Dock = DockStyle.Fill;
			label.MouseMove += this.DropDownItems_MouseMove;
			Controls.Add(label);
			label.SendToBack();
			// Both calls get the same 80; only is_bottomup decides which one runs.
			if (is_bottomup)
			{
				global::w.EtcFunction.SetAnimationBottomUp(this, 80);
			}
			else
			{
				global::w.EtcFunction.SetAnimation(this, 80);
			}
		}

		private void DropDownItems_Shown(object sender, EventArgs e)
		{
			// Moves focus to the zero-sized btn_dummy placed at -1,-1, so none of the visible
			// buttons starts focused.
			btn_dummy.Focus();
		}

		private void DropDownItems_Deactivate(object sender, EventArgs e)
		{
			Close();
		}

		private void do_close()
		{
			// The handler is removed before Close so that this close does not also run
			// DropDownItems_Deactivate.
			Deactivate -= DropDownItems_Deactivate;
			Close();
		}

		private void DropDownItems_Paint(object sender, PaintEventArgs e)
		{
			drawLinealGradient(e.Graphics, LinearGradientMode.Vertical);
		}

		private void drawLinealGradient(Graphics g, LinearGradientMode mode)
		{
			try
			{
				// Fills the whole client area from white at the top to colorB1 at the bottom; any
				// exception while painting is recorded and cleared, so it never leaves this
				// handler.
				System.Drawing.Drawing2D.LinearGradientBrush lineGradBrush = new System.Drawing.Drawing2D.LinearGradientBrush(ClientRectangle, Color.White, global::w.ac.colorB1, mode);
				g.FillRectangle(lineGradBrush, ClientRectangle);
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				ProjectData.ClearProjectError();
			}
		}

		private void btn_visit_only_Click(object sender, EventArgs e)
		{
			select_btn = SelectBtn.VisitOnly;
			do_close();
		}

		private void btn_visit_and_reception_Click(object sender, EventArgs e)
		{
			select_btn = SelectBtn.VisitAndReception;
			do_close();
		}

		private void btn_visit_and_cust_Click(object sender, EventArgs e)
		{
			select_btn = SelectBtn.VisitAndCust;
			do_close();
		}

		private void DropDownItems_MouseMove(object sender, MouseEventArgs e)
		{
			Size size = Size;
			// Grows the height by one pixel and then restores it, so the size ends unchanged but
			// the form goes through two resizes on every mouse move.
			Size = new Size(Size.Width, size.Height + 1);
			Size = new Size(Size.Width, size.Height);
		}
	}
}
