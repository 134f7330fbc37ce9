/*
 * Borderless pop-up list built at load time from the FormSearch.SpecifiedItemIdx enum. It shows
 * every value except Taboo and those in the caller's exist_items list. Owner must be a FormSearch,
 * because label texts come from its GetSpecifiedItemName_FormIndex. Clicking a row stores that
 * value's integer in idx_select and closes the form. Losing activation closes it with idx_select
 * still -1.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Collections.Generic;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	public partial class DropDownItemSearch : Form
	{
		private IContainer components;

		private Point m_startpos;

		/// <summary>
		/// Values already in use; any value IndexOf finds here is left out of the list.
		/// </summary>
		private List<FormSearch.SpecifiedItemIdx> existenceItems;

		public int idx_select;

		private Label lbl_empty;

		public DropDownItemSearch(Point startpos, List<FormSearch.SpecifiedItemIdx> exist_items)
		{
			Deactivate += new System.EventHandler(this.DropDownItems_Deactivate);
			Load += new EventHandler(this.DropDownItemSearch_Load);
			idx_select = -1;
			InitializeComponent();
			m_startpos = startpos;
			existenceItems = exist_items;
		}

		private void DropDownItemSearch_Load(object sender, EventArgs e)
		{
			StartPosition = FormStartPosition.Manual;
			Location = m_startpos;
			// Labels are generated first because that step sets the final Height, which the fit
			// check below depends on.
			subitemLabelgenerate();
			Label label = new Label();
			label.Text = "";
			label.BackColor = Color.Transparent;
			label.BorderStyle = BorderStyle.FixedSingle;
			label.Dock = DockStyle.Fill;
			Controls.Add(label);
			label.SendToBack();
			// checked makes this bottom-edge sum throw OverflowException rather than wrap.
			int num = checked(Top + Height);
			Rectangle workingArea = SystemInformation.WorkingArea;
			// If the bottom edge passes the working area height, the form is moved up and animated
			// bottom-up instead.
			if (num > workingArea.Height)
			{
				Top = checked(Top - (lbl_empty.Height - 2));
				global::w.EtcFunction.SetAnimationBottomUp(this, 80);
			}
			else
			{
				global::w.EtcFunction.SetAnimation(this, 80);
			}
		}

		private void DropDownItems_Deactivate(object sender, EventArgs e)
		{
			Close();
		}

		private void do_close()
		{
			Deactivate -= DropDownItems_Deactivate;
			Close();
		}

		private void subitemLabelgenerate()
		{
			FormSearch formSearch = (FormSearch)Owner;
			// Each row is 2 pixels narrower than the form and 20 pixels tall, and rows start at x
			// 1, y 2, leaving room for the border label.
			int num = checked(Width - 2);
			int num2 = 20;
			int x = 1;
			int num3 = 2;
			int num4 = 0;
			int num5 = checked(Enum.GetValues(typeof(FormSearch.SpecifiedItemIdx)).Length - 1);
			int num6 = num4;
			while (true)
			{
				int num7 = num6;
				int num8 = num5;
				if (num7 > num8)
				{
					break;
				}
				Array values = Enum.GetValues(typeof(FormSearch.SpecifiedItemIdx));
				FormSearch.SpecifiedItemIdx specifiedItemIdx = (FormSearch.SpecifiedItemIdx)values.GetValue(num6);
				// Example: five enum values, one of them Taboo and one in existenceItems, give
				// three labels at y 2, 22 and 42, and the form ends up 2 + 60 + 2 = 64 pixels
				// tall.
				if (specifiedItemIdx != FormSearch.SpecifiedItemIdx.Taboo && existenceItems.IndexOf(specifiedItemIdx) == -1)
				{
					Label label = new Label();
					label.Text = formSearch.GetSpecifiedItemName_FormIndex((int)specifiedItemIdx);
					// The enum value itself is kept in Tag and turned into an integer on click.
					label.Tag = specifiedItemIdx;
					label.AutoSize = false;
					label.Font = new Font(global::g.kk.xmq(), 9F);
					label.TextAlign = ContentAlignment.MiddleLeft;
					label.Padding = new Padding(5, 0, 0, 0);
					label.Margin = new Padding(0);
					label.Size = new Size(num, num2);
					label.Location = new Point(x, num3);
					label.MouseEnter += this.lbl_items_MouseEnter;
					label.MouseLeave += this.lbl_items_MouseLeave;
					label.Click += this.lbl_items_Click;
					Controls.Add(label);
					num3 = checked(num3 + label.Height);
				}
				num6++;
			}
			Height = checked(num3 + 2);
		}

		private void lbl_items_MouseEnter(object sender, EventArgs e)
		{
			Size size = Size;
			// Does the same one-pixel grow-and-restore as the other drop-downs, in checked
			// arithmetic, before highlighting the row.
			Size = new Size(Size.Width, checked(size.Height + 1));
			Size = new Size(Size.Width, size.Height);
			((Label)sender).BackColor = SystemColors.ControlLight;
		}

		private void lbl_items_MouseLeave(object sender, EventArgs e)
		{
			((Label)sender).BackColor = Color.Transparent;
		}

		private void lbl_items_Click(object sender, EventArgs e)
		{
			idx_select = Conversions.ToInteger(((Label)sender).Tag);
			do_close();
		}
	}
}
