using System;
using System.Collections.Generic;
using System.Data;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	// The drawing of the schema: the objects drawn over the chosen schema picture (lines, rectangles,
	// ellipses, free lines, arrows and texts), with the pen the drawing buttons choose, shown on the
	// canvas (ImageKit1) and saved with it.
	public partial class DialogEkarteSchemaAddEdit
	{
		private class SchemaShape
		{
			internal DrawMode Mode;
			internal List<Point> Points = new List<Point>();
			internal Color Color;
			internal int Width;
			internal double ArrowAngle;
			internal string Text = "";
			internal Font Font;

			// Where the object lies, for choosing it with the mouse.
			internal Rectangle Bounds
			{
				get
				{
					int left = int.MaxValue, top = int.MaxValue, right = int.MinValue, bottom = int.MinValue;
					foreach (Point p in Points)
					{
						left = Math.Min(left, p.X);
						top = Math.Min(top, p.Y);
						right = Math.Max(right, p.X);
						bottom = Math.Max(bottom, p.Y);
					}
					if (Mode == DrawMode.Text)
					{
						Size size = TextRenderer.MeasureText(Text, Font);
						right = left + size.Width;
						bottom = top + size.Height;
					}
					Rectangle r = Rectangle.FromLTRB(left, top, right, bottom);
					r.Inflate(Width + 3, Width + 3);
					return r;
				}
			}
		}

		// The chosen schema picture without the drawing, the drawn objects (the last on top), the one
		// being drawn and the one chosen.
		private Image __SchemaImage;
		private List<SchemaShape> __Shapes = new List<SchemaShape>();
		private SchemaShape __DrawingShape;
		private SchemaShape __SelectedShape;

		// Draws the schema and, while the drawing is shown (rbtn_anno_off not chosen), its objects.
		private void Redraw_Schema()
		{
			if (__SchemaImage == null)
			{
				return;
			}
			Bitmap p_canvas = new Bitmap(__SchemaImage.Width, __SchemaImage.Height);
			using (Graphics g = Graphics.FromImage(p_canvas))
			{
				g.SmoothingMode = SmoothingMode.AntiAlias;
				g.DrawImage(__SchemaImage, 0, 0, __SchemaImage.Width, __SchemaImage.Height);
				if (!rbtn_anno_off.Checked)
				{
					foreach (SchemaShape p_shape in __Shapes)
					{
						Draw_Shape(g, p_shape);
					}
					if (__DrawingShape != null)
					{
						Draw_Shape(g, __DrawingShape);
					}
					if (__SelectedShape != null)
					{
						using (Pen p_pen = new Pen(SystemColors.Highlight) { DashStyle = DashStyle.Dot })
						{
							g.DrawRectangle(p_pen, __SelectedShape.Bounds);
						}
					}
				}
			}
			Image p_old = ImageKit1.Image;
			ImageKit1.Image = p_canvas;
			if (p_old != null && p_old != __SchemaImage)
			{
				p_old.Dispose();
			}
		}

		private void Draw_Shape(Graphics g, SchemaShape p_shape)
		{
			List<Point> p = p_shape.Points;
			using (Pen p_pen = new Pen(p_shape.Color, p_shape.Width))
			using (Brush p_brush = new SolidBrush(p_shape.Color))
			{
				switch (p_shape.Mode)
				{
					case DrawMode.Line:
						g.DrawLine(p_pen, p[0], p[p.Count - 1]);
						break;
					case DrawMode.Rect:
						g.DrawRectangle(p_pen, Rectangle.FromLTRB(Math.Min(p[0].X, p[1].X), Math.Min(p[0].Y, p[1].Y), Math.Max(p[0].X, p[1].X), Math.Max(p[0].Y, p[1].Y)));
						break;
					case DrawMode.Ellipse:
						g.DrawEllipse(p_pen, Rectangle.FromLTRB(Math.Min(p[0].X, p[1].X), Math.Min(p[0].Y, p[1].Y), Math.Max(p[0].X, p[1].X), Math.Max(p[0].Y, p[1].Y)));
						break;
					case DrawMode.FreeHand:
						if (p.Count > 1)
						{
							g.DrawLines(p_pen, p.ToArray());
						}
						break;
					case DrawMode.Arrow:
						// The head as the arrow pictures draw it (GetArrow); a line too short for a head stays a line.
						Point[] p_points = p[0] == p[1] ? null : GetArrow(p[0], p[1], checked(Get_ArrowButton_Width() + 6 + p_shape.Width * 2), p_shape.ArrowAngle);
						if (p_points == null)
						{
							g.DrawLine(p_pen, p[0], p[1]);
						}
						else
						{
							g.DrawLine(p_pen, p_points[0], p_points[1]);
							g.FillPolygon(p_brush, p_points);
						}
						break;
					case DrawMode.Text:
						g.DrawString(p_shape.Text, p_shape.Font, p_brush, p[0]);
						break;
				}
			}
		}

		// A new object at the point, with the chosen pen.
		private SchemaShape New_Shape(DrawMode p_mode, Point p_point)
		{
			SchemaShape p_shape = new SchemaShape();
			p_shape.Mode = p_mode;
			p_shape.Points.Add(p_point);
			p_shape.Points.Add(p_point);
			p_shape.Color = __AnnotationColor;
			p_shape.Width = __LineWidth;
			p_shape.ArrowAngle = __ArrowAngle == pbx_acute ? 20 : (__ArrowAngle == pbx_obtuse ? 45 : 30);
			p_shape.Font = Get_Text_Font();
			return p_shape;
		}

		// A text object at the point; the text is written in the schema's text dialog unless given.
		private void Add_Text(Point p_point, string p_text)
		{
			if (p_text == null)
			{
				using (DialogEkarteSchemaTextEdit p_dialog = new DialogEkarteSchemaTextEdit(""))
				{
					if (p_dialog.ShowDialog(this) != DialogResult.OK)
					{
						return;
					}
					p_text = p_dialog.result_value;
				}
			}
			if (Operators.CompareString(p_text.Trim(), "", false) == 0)
			{
				return;
			}
			SchemaShape p_shape = New_Shape(DrawMode.Text, p_point);
			p_shape.Text = p_text;
			__Shapes.Add(p_shape);
			__SelectedShape = p_shape;
			Redraw_Schema();
		}

		// The top object under the point.
		private SchemaShape Shape_At(Point p_point)
		{
			for (int i = __Shapes.Count - 1; i >= 0; i--)
			{
				if (__Shapes[i].Bounds.Contains(p_point))
				{
					return __Shapes[i];
				}
			}
			return null;
		}

		// The chosen object goes to the given place among the objects (the last is drawn on top).
		private void Move_Shape_To(int p_index)
		{
			if (__SelectedShape == null)
			{
				return;
			}
			__Shapes.Remove(__SelectedShape);
			__Shapes.Insert(Math.Max(0, Math.Min(p_index, __Shapes.Count)), __SelectedShape);
			Redraw_Schema();
		}

		// The font of the texts: the chosen name and size (9 pt Japanese Gothic when none is chosen).
		private Font Get_Text_Font()
		{
			string p_name = Operators.CompareString(cbbx_fontname.Text, "", false) != 0 ? cbbx_fontname.Text : "MS UI Gothic";
			float p_size = Information.IsNumeric(cbbx_fontsize.Text) ? Math.Max(1f, Conversions.ToSingle(cbbx_fontsize.Text)) : 9f;
			return new Font(p_name, p_size);
		}

		// The chosen text takes the chosen font.
		private void Apply_Text_Font()
		{
			if (__SelectedShape != null && __SelectedShape.Mode == DrawMode.Text)
			{
				__SelectedShape.Font = Get_Text_Font();
				Redraw_Schema();
			}
		}

		// The drawing page with the chosen schema (the saved one when a schema is edited).
		private void Show_Draw_Page()
		{
			__DesignMode = true;
			TabControl1.SelectedTab = TabPage2;
			__DesignMode = false;
			btn_p2_add.Visible = __CurrentShema == null;
			btn_p2_edit.Visible = __CurrentShema != null;
			Display_Schema();
		}

		// A double click on a thumbnail chooses it and goes on to the drawing.
		private void pnl_thumbnail_Control_DoubleClick(object f, System.EventArgs i)
		{
			pnl_thumbnail_Control_Click(f, i);
			btn_p1_next_Click(f, i);
		}
	}
}
