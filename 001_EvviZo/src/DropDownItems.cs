/*
 * Borderless drop-down that lists subcategory names passed to the second constructor, one 20-pixel
 * row each, with CS_DROPSHADOW added to its window class style. A click stores the row's tag in
 * ret and closes the form. Losing activation closes it with ret left at "-1". The first
 * constructor leaves both lists empty, so drawSubCategoryLabels adds no rows for it.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	public partial class DropDownItems : Form
	{
		private static readonly int m_ItemHeight = 20;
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

		private Point m_startpos;

		private int m_width;

		private int list_height;

		private int subcategories_width;

		private List<string> subcategories_no;

		private List<string> subcategories_name;

		/// <summary>
		/// Defaults to the string "-1"; otherwise holds the last character of the clicked
		/// subcategory number.
		/// </summary>
		public string ret;

		public bool is_new_today;

		public bool is_new_setday;

		public DropDownItems(Point startpos)
		{
			Deactivate += DropDownItems_Deactivate;
			Load += this.DropDownItems_Load;
			list_height = 0;
			subcategories_no = new List<string>();
			subcategories_name = new List<string>();
			ret = Conversions.ToString(-1);
			is_new_today = false;
			is_new_setday = false;
			InitializeComponent();
			m_startpos = startpos;
		}

		public DropDownItems(Point startpos, int width, string[] subcategories_no, string[] subcategories_name)
		{
			Deactivate += DropDownItems_Deactivate;
			Load += this.DropDownItems_Load;
			list_height = 0;
			this.subcategories_no = new List<string>();
			this.subcategories_name = new List<string>();
			ret = Conversions.ToString(-1);
			is_new_today = false;
			is_new_setday = false;
			InitializeComponent();
			m_startpos = startpos;
			// The arrays are paired by index; there must be at least as many names as numbers, or
			// the label loop throws when it indexes subcategories_name.
			this.subcategories_no.AddRange(subcategories_no);
			this.subcategories_name.AddRange(subcategories_name);
			subcategories_width = width;
		}

		private void drawSubCategoryLabels()
		{
			int num = 0;
			int num2 = 0;
			int num3 = subcategories_no.Count - 1;
			int num4 = num2;
			while (true)
			{
				int num5 = num4;
				int num6 = num3;
				if (num5 > num6)
				{
					break;
				}
				// Rows with an empty name are skipped and take no space, so shown rows stay
				// contiguous: names "A", "", "B" give rows at y 0 and 20.
				if (Operators.CompareString(subcategories_name[num4], "", false) != 0)
				{
					Label label = new Label();
					label.Width = subcategories_width;
					label.Height = m_ItemHeight;
					Label label2 = label;
					System.Drawing.Point location = new System.Drawing.Point(0, num);
					label2.Location = location;
					label.TextAlign = ContentAlignment.MiddleLeft;
					label.Text = subcategories_name[num4];
					// Only the last character of the number is kept, so "0103" yields "3"; an
					// empty number string throws ArgumentOutOfRangeException.
					label.Tag = subcategories_no[num4].Substring(subcategories_no[num4].Length - 1);
					label.Click += this.Label_Click;
					label.MouseEnter += this.Label_MouseEnter;
					label.MouseLeave += this.Label_MouseLeave;
					Controls.Add(label);
					num += m_ItemHeight;
				}
				num4++;
			}
		}

		private void Label_Click(object sender, EventArgs e)
		{
			ret = RuntimeHelpers.GetObjectValue(((Label)sender).Tag).ToString();
			// Unhooked before Close so that this close does not also pass through
			// DropDownItems_Deactivate.
			Deactivate -= DropDownItems_Deactivate;
			Close();
		}

		private void Label_MouseEnter(object sender, EventArgs e)
		{
			// Sizes from list_height rather than the current height, so afterwards the form is
			// exactly list_height tall.
			Size = new Size(Size.Width, list_height + 1);
			Size = new Size(Size.Width, list_height);
			((Label)sender).BackColor = SystemColors.ControlLight;
		}

		/// <summary>
		/// Restores the form's own BackColor, not Transparent.
		/// </summary>
		private void Label_MouseLeave(object sender, EventArgs e)
		{
			((Label)sender).BackColor = BackColor;
		}

		private void DropDownItems_Deactivate(object sender, EventArgs e)
		{
			Close();
		}
	}
}
