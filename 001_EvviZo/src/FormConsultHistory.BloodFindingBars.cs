/*
 * Draws reference-range bars into C1Report1's Detail section. Each bar is made of added fields: a
 * low segment, a white normal segment and a high segment, with a mark placed where the measured
 * value falls. The mark is blue below the lower limit, red above the upper limit and black inside
 * the range. DrawRangeBar and DrawSmallRangeBar check which limit texts are numeric, then either
 * draw a two-sided bar themselves or hand off to the one-sided upper-limit or lower-limit method
 * for their size. LargeBarWidth/Height and SmallBarWidth/Height set the geometry. grayed paints
 * the segments light grey and forces the mark to black. Every field is brought to the front as it
 * is added, so the mark, added last, lies over the segments.
 */
using System;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using g;

namespace EvviZo
{
	public partial class FormConsultHistory : global::System.Windows.Forms.Form
	{
		/// <summary>
		/// Character i of flags selects findingNames[i + 1]; entry 0 of the list is never used. For
		/// example, "01011" with a five-entry list appends names 2 and 4, then stops at index 4
		/// because entry 5 does not exist.
		/// </summary>
		private string BuildBloodFindingText(string flags)
		{
			string result = "";
			char[] flagChars = flags.ToCharArray();
			var findingNames = global::w.ClinicSettings.GetBloodFindingList();
			int start = 0;
			int last = flagChars.Length - 1;
			int index = start;
			for (; index <= last; index++)
			{
				if (findingNames.Count - 1 < index + 1)
				{
					break;
				}
				if (flagChars[index] == '1')
				{
					// Each selected name is followed by kk.aorp(), and from the second name on it
					// is preceded by kk.yyn().
					result = result + ((result != "") ? ((string)kk.yyn()) : "") + findingNames[index + 1] + (string)kk.aorp();
				}
			}
			var text = result;
			return text;
		}

		#region 【グラフ描画】

		/// <summary>
		/// Draws a full-size bar for one measured value against its lower and upper limit texts.
		/// </summary>
		private void DrawRangeBar(object value, string lowerText, string upperText, int left, int top, bool grayed = false)
		{
			var lowColor = System.Drawing.Color.FromArgb(220, 220, 255);
			var highColor = System.Drawing.Color.FromArgb(255, 192, 192);
			if (grayed)
			{
				lowColor = System.Drawing.Color.FromArgb(240, 240, 240);
				highColor = System.Drawing.Color.FromArgb(240, 240, 240);
			}

			// An empty lower limit with a numeric upper limit (other than kk.ylh()) goes to the
			// upper-only bar. The mirror case goes to the lower-only bar.
			if (string.IsNullOrEmpty(lowerText) && upperText != (string)kk.ylh() && global::Microsoft.VisualBasic.Information.IsNumeric(upperText))
			{
				this.DrawUpperLimitBar(value, global::Microsoft.VisualBasic.CompilerServices.Conversions.ToDouble(upperText), left, top, grayed);
				return;
			}

			if (lowerText != (string)kk.ylh() && global::Microsoft.VisualBasic.Information.IsNumeric(lowerText) && string.IsNullOrEmpty(upperText))
			{
				this.DrawLowerLimitBar(value, global::Microsoft.VisualBasic.CompilerServices.Conversions.ToDouble(lowerText), left, top, grayed);
				return;
			}

			// Any other combination needs both limits to be numeric, and an upper limit of 0 draws
			// nothing.
			if (!global::Microsoft.VisualBasic.Information.IsNumeric(lowerText) || !global::Microsoft.VisualBasic.Information.IsNumeric(upperText))
			{
				return;
			}

			double lower = global::Microsoft.VisualBasic.CompilerServices.Conversions.ToDouble(lowerText);
			double upper = global::Microsoft.VisualBasic.CompilerServices.Conversions.ToDouble(upperText);
			if (upper == 0.0)
			{
				return;
			}

			// scale only matters when it is 0 or when lower is 0, where it sets axisMax. For
			// example, lower 0 and upper 10 give scale 15. axisMin -5 then lowers scale to 10 and
			// sets axisMin to 0, so axisMax is about 13.33.
			double span = upper - lower;
			double scale;
			if (lower == 0.0)
			{
				scale = upper * 1.5;
			}
			else if (lower < span / 2.0)
			{
				scale = lower + span * 1.5;
			}
			else
			{
				scale = span * 2.0;
			}

			// A zero scale arises when lower equals upper, for example 5 and 5, because then span
			// is 0 and scale is span * 2. A single white bar is drawn. The mark sits on the left
			// edge for values below or equal to the limit and on the right edge for values above
			// it.
			if (scale == 0.0)
			{
				var detail = C1Report1.Sections[global::C1.C1Report.SectionTypeEnum.Detail];
				var field = new global::C1.C1Report.Field();
				field = detail.Fields.Add((string)kk.aorj(), "", left, top, LargeBarWidth, LargeBarHeight);
				field.BackColor = System.Drawing.Color.White;
				field.BorderStyle = global::C1.C1Report.BorderStyleEnum.Solid;
				field.SetZOrder(true);

				// Strips each kk-returned string from the value and narrows full-width characters.
				// A mark is drawn only if the rest is numeric, and DBNull converts to "" and so
				// draws none.
				string text = Convert.ToString(value).Replace((string)kk.zqs(), "").Replace((string)kk.aork(), "");
				text = text.Replace((string)kk.zqq(), "").Replace((string)kk.aorl(), "");
				text = text.Replace((string)kk.yfr(), "").Replace((string)kk.aorm(), "");
				text = text.Replace((string)kk.ysb(), "").Replace((string)kk.ysc(), "");
				text = text.Replace((string)kk.ablf(), "").Replace((string)kk.aorn(), "");
				text = Strings.StrConv(text, global::Microsoft.VisualBasic.VbStrConv.Narrow, 0);

				if (global::Microsoft.VisualBasic.Information.IsNumeric(text))
				{
					var markSize = new System.Drawing.Size(50, 50);
					// The 50-by-50 mark is centred vertically on the bar.
					int markTop = (int)Math.Round(top + LargeBarHeight / 2.0 - markSize.Height / 2.0);
					int markLeft;
					if (Conversions.ToDouble(text) < lower)
					{
						markLeft = (int)Math.Round(left - markSize.Width / 2.0);
						field = detail.Fields.Add("", "", markLeft, markTop, markSize.Width, markSize.Height);
						field.ShapeType = global::C1.C1Report.ShapeType.Rectangle;
						field.BorderStyle = global::C1.C1Report.BorderStyleEnum.Solid;
						field.BorderColor = System.Drawing.Color.Blue;
						field.BackColor = System.Drawing.Color.Blue;
						field.SetZOrder(true);
					}
					else if (Conversions.ToDouble(text) > upper)
					{
						markLeft = (int)Math.Round(left + LargeBarWidth - markSize.Width / 2.0);
						field = detail.Fields.Add("", "", markLeft, markTop, markSize.Width, markSize.Height);
						field.ShapeType = global::C1.C1Report.ShapeType.Rectangle;
						field.BorderStyle = global::C1.C1Report.BorderStyleEnum.Solid;
						field.BorderColor = System.Drawing.Color.Red;
						field.BackColor = System.Drawing.Color.Red;
						field.SetZOrder(true);
					}
					else
					{
						markLeft = (int)Math.Round(left - markSize.Width / 2.0);
						field = detail.Fields.Add("", "", markLeft, markTop, markSize.Width, markSize.Height);
						field.ShapeType = global::C1.C1Report.ShapeType.Rectangle;
						field.BorderStyle = global::C1.C1Report.BorderStyleEnum.Solid;
						field.BorderColor = System.Drawing.Color.Black;
						field.BackColor = System.Drawing.Color.Black;
						field.SetZOrder(true);
					}
					// grayed overrides the colour chosen above with black.
					if (grayed)
					{
						field.BorderColor = System.Drawing.Color.Black;
						field.BackColor = System.Drawing.Color.Black;
					}
				}
				detail = null;
			}
			else
			{
				// The axis runs half a span past each limit. Example: lower 10 and upper 20 give
				// axisMin 5 and axisMax 25, so the low and high segments are each a quarter of the
				// width and the white segment is half.
				double halfSpan = span / 2.0;
				double axisMin = lower - halfSpan;
				// A negative axisMin is moved to 0, and scale is reduced by the same amount.
				if (axisMin < 0.0)
				{
					scale = scale + axisMin;
					axisMin = 0.0;
				}
				double axisMax = ((lower == 0.0) ? (upper + scale / 3.0) : (upper + halfSpan));
				// Both outer widths are rounded separately, and the white segment takes whatever
				// width is left.
				int lowWidth = (int)Math.Round((lower - axisMin) * LargeBarWidth / (axisMax - axisMin));
				int highWidth = (int)Math.Round((axisMax - upper) * LargeBarWidth / (axisMax - axisMin));
				var detail = C1Report1.Sections[global::C1.C1Report.SectionTypeEnum.Detail];
				global::C1.C1Report.Field field = new global::C1.C1Report.Field();
				field = detail.Fields.Add((string)kk.aorj(), "", left, top, lowWidth, LargeBarHeight);
				field.BackColor = lowColor;
				field.BorderStyle = global::C1.C1Report.BorderStyleEnum.Solid;
				field.SetZOrder(true);
				field = detail.Fields.Add((string)kk.aorj(), "", left + lowWidth, top, LargeBarWidth - lowWidth - highWidth, LargeBarHeight);
				field.BackColor = System.Drawing.Color.White;
				field.BorderStyle = global::C1.C1Report.BorderStyleEnum.Solid;
				field.SetZOrder(true);
				field = detail.Fields.Add((string)kk.aorj(), "", left + LargeBarWidth - highWidth, top, highWidth, LargeBarHeight);
				field.BackColor = highColor;
				field.BorderStyle = global::C1.C1Report.BorderStyleEnum.Solid;
				field.SetZOrder(true);
				if (!global::Microsoft.VisualBasic.Information.IsDBNull(value) && global::Microsoft.VisualBasic.CompilerServices.Operators.ConditionalCompareObjectNotEqual(value, "", false))
				{
					string text = Convert.ToString(value).Replace((string)kk.zqs(), "").Replace((string)kk.aork(), "");
					text = text.Replace((string)kk.zqq(), "").Replace((string)kk.aorl(), "");
					text = text.Replace((string)kk.yfr(), "").Replace((string)kk.aorm(), "");
					text = text.Replace((string)kk.ysb(), "").Replace((string)kk.ysc(), "");
					text = text.Replace((string)kk.ablf(), "").Replace((string)kk.aorn(), "");
					text = Strings.StrConv(text, global::Microsoft.VisualBasic.VbStrConv.Narrow, 0);
					if (global::Microsoft.VisualBasic.Information.IsNumeric(text))
					{
						var markSize = new System.Drawing.Size(50, 50);
						// Example: with axis 5 to 25, the value 22 maps 17/20 of the way along,
						// and 25 is subtracted to centre the 50-wide mark.
						int markLeft = (int)Math.Round(left + (Conversions.ToDouble(text) - axisMin) * LargeBarWidth / (axisMax - axisMin) - markSize.Width / 2.0);
						// Marks that fall beyond either end are pinned so they centre on that bar
						// edge.
						if (markLeft <= left)
						{
							markLeft = (int)Math.Round(left - markSize.Width / 2.0);
						}
						else if (markLeft >= left + LargeBarWidth)
						{
							markLeft = (int)Math.Round(left + LargeBarWidth - markSize.Width / 2.0);
						}
						int markTop = (int)Math.Round(top + LargeBarHeight / 2.0 - markSize.Height / 2.0);
						field = detail.Fields.Add("", "", markLeft, markTop, markSize.Width, markSize.Height);
						field.ShapeType = global::C1.C1Report.ShapeType.Rectangle;
						field.BorderStyle = global::C1.C1Report.BorderStyleEnum.Solid;
						if (Conversions.ToDouble(text) < lower)
						{
							field.BorderColor = System.Drawing.Color.Blue;
							field.BackColor = System.Drawing.Color.Blue;
						}
						else if (Conversions.ToDouble(text) > upper)
						{
							field.BorderColor = System.Drawing.Color.Red;
							field.BackColor = System.Drawing.Color.Red;
						}
						else
						{
							field.BorderColor = System.Drawing.Color.Black;
							field.BackColor = System.Drawing.Color.Black;
						}
						if (grayed)
						{
							field.BorderColor = System.Drawing.Color.Black;
							field.BackColor = System.Drawing.Color.Black;
						}
						field.SetZOrder(true);
					}
				}
				detail = null;
			}
		}

		/// <summary>
		/// Draws a bar with only a lower limit: a low segment and a white remainder, with no high
		/// segment. Its mark is blue below the limit and black otherwise, never red.
		/// </summary>
		private void DrawLowerLimitBar(object value, double lower, int left, int top, bool grayed)
		{
			System.Drawing.Color lowColor = System.Drawing.Color.FromArgb(220, 220, 255);
			System.Drawing.Color highColor = System.Drawing.Color.FromArgb(255, 192, 192);
			if (grayed)
			{
				lowColor = System.Drawing.Color.FromArgb(240, 240, 240);
				highColor = System.Drawing.Color.FromArgb(240, 240, 240);
			}

			// scale is three times lower. For positive lower, axisMin is a quarter of lower.
			// Example: lower 8 gives scale 24, axisMin 2 and a low segment of width/4. The value
			// 14 then lands at width/2 before the mark offset.
			double doubled = lower * 2.0;
			double scale = doubled * 1.5;
			double startValue = ((lower < scale / 4.0) ? 0.0 : (lower - scale / 4.0));
			double axisMin = startValue;
			int lowWidth = (int)Math.Round((lower - axisMin) * LargeBarWidth / scale);
			int highWidth = 0;

			var detail = C1Report1.Sections[global::C1.C1Report.SectionTypeEnum.Detail];
			var field = new global::C1.C1Report.Field();
			field = detail.Fields.Add((string)kk.aorj(), "", left, top, lowWidth, LargeBarHeight);
			field.BackColor = lowColor;
			field.BorderStyle = global::C1.C1Report.BorderStyleEnum.Solid;
			field.SetZOrder(true);
			field = detail.Fields.Add((string)kk.aorj(), "", left + lowWidth, top, LargeBarWidth - lowWidth - highWidth, LargeBarHeight);
			field.BackColor = System.Drawing.Color.White;
			field.BorderStyle = global::C1.C1Report.BorderStyleEnum.Solid;
			field.SetZOrder(true);

			if (!global::Microsoft.VisualBasic.Information.IsDBNull(value) && global::Microsoft.VisualBasic.CompilerServices.Operators.ConditionalCompareObjectNotEqual(value, "", false))
			{
				string text = Convert.ToString(value).Replace((string)kk.zqs(), "").Replace((string)kk.aork(), "");
				text = text.Replace((string)kk.zqq(), "").Replace((string)kk.aorl(), "");
				text = text.Replace((string)kk.yfr(), "").Replace((string)kk.aorm(), "");
				text = text.Replace((string)kk.ysb(), "").Replace((string)kk.ysc(), "");
				text = text.Replace((string)kk.ablf(), "").Replace((string)kk.aorn(), "");
				text = Strings.StrConv(text, global::Microsoft.VisualBasic.VbStrConv.Narrow, 0);

				if (global::Microsoft.VisualBasic.Information.IsNumeric(text))
				{
					var markSize = new System.Drawing.Size(50, 50);
					int markLeft = (int)Math.Round(left + (Conversions.ToDouble(text) - axisMin) * LargeBarWidth / scale - markSize.Width / 2.0);
					if (markLeft <= left)
					{
						markLeft = (int)Math.Round(left - markSize.Width / 2.0);
					}
					else if (markLeft >= left + LargeBarWidth)
					{
						markLeft = (int)Math.Round(left + LargeBarWidth - markSize.Width / 2.0);
					}
					int markTop = (int)Math.Round(top + LargeBarHeight / 2.0 - markSize.Height / 2.0);
					field = detail.Fields.Add("", "", markLeft, markTop, markSize.Width, markSize.Height);
					field.ShapeType = global::C1.C1Report.ShapeType.Rectangle;
					field.BorderStyle = global::C1.C1Report.BorderStyleEnum.Solid;
					if (Conversions.ToDouble(text) < lower)
					{
						field.BorderColor = System.Drawing.Color.Blue;
						field.BackColor = System.Drawing.Color.Blue;
					}
					else
					{
						field.BorderColor = System.Drawing.Color.Black;
						field.BackColor = System.Drawing.Color.Black;
					}
					if (grayed)
					{
						field.BorderColor = System.Drawing.Color.Black;
						field.BackColor = System.Drawing.Color.Black;
					}
					field.SetZOrder(true);
				}
			}

			detail = null;
		}

		/// <summary>
		/// Draws a bar with only an upper limit, treating lower as 0.
		/// </summary>
		private void DrawUpperLimitBar(object value, double upper, int left, int top, bool grayed)
		{
			System.Drawing.Color lowColor = System.Drawing.Color.FromArgb(220, 220, 255);
			System.Drawing.Color highColor = System.Drawing.Color.FromArgb(255, 192, 192);
			if (grayed)
			{
				lowColor = System.Drawing.Color.FromArgb(240, 240, 240);
				highColor = System.Drawing.Color.FromArgb(240, 240, 240);
			}

			// With lower 0 and a positive upper, axisMin is 0, so the low segment has zero width
			// but is still added.
			double lower = 0.0;
			double scale = upper * 1.5;
			double startValue = ((lower < scale / 4.0) ? 0.0 : (lower - scale / 4.0));
			double axisMin = startValue;
			int lowWidth = (int)Math.Round((lower - axisMin) * LargeBarWidth / scale);
			// Since lower is always 0 here, axisMax is upper + scale/3, which equals 1.5 * upper,
			// the same as scale. Example: upper 30 gives axisMax 45 and a high segment of width/3.
			// The value 40 then maps to 40/45 of the width and is marked red.
			double endValue = ((lower != 0.0) ? (upper + scale / 4.0) : (upper + scale / 3.0));
			double axisMax = endValue;
			int highWidth = (int)Math.Round((axisMax - upper) * LargeBarWidth / scale);
			var detail = C1Report1.Sections[global::C1.C1Report.SectionTypeEnum.Detail];
			var field = new global::C1.C1Report.Field();
			field = detail.Fields.Add((string)kk.aorj(), "", left, top, lowWidth, LargeBarHeight);
			field.BackColor = lowColor;
			field.BorderStyle = global::C1.C1Report.BorderStyleEnum.Solid;
			field.SetZOrder(true);
			field = detail.Fields.Add((string)kk.aorj(), "", left + lowWidth, top, LargeBarWidth - lowWidth - highWidth, LargeBarHeight);
			field.BackColor = System.Drawing.Color.White;
			field.BorderStyle = global::C1.C1Report.BorderStyleEnum.Solid;
			field.SetZOrder(true);
			field = detail.Fields.Add((string)kk.aorj(), "", left + LargeBarWidth - highWidth, top, highWidth, LargeBarHeight);
			field.BackColor = highColor;
			field.BorderStyle = global::C1.C1Report.BorderStyleEnum.Solid;
			field.SetZOrder(true);

			if (!global::Microsoft.VisualBasic.Information.IsDBNull(value) && global::Microsoft.VisualBasic.CompilerServices.Operators.ConditionalCompareObjectNotEqual(value, "", false))
			{
				string text = Convert.ToString(value).Replace((string)kk.zqs(), "").Replace((string)kk.aork(), "");
				text = text.Replace((string)kk.zqq(), "").Replace((string)kk.aorl(), "");
				text = text.Replace((string)kk.yfr(), "").Replace((string)kk.aorm(), "");
				text = text.Replace((string)kk.ysb(), "").Replace((string)kk.ysc(), "");
				text = text.Replace((string)kk.ablf(), "").Replace((string)kk.aorn(), "");
				text = Strings.StrConv(text, global::Microsoft.VisualBasic.VbStrConv.Narrow, 0);

				if (global::Microsoft.VisualBasic.Information.IsNumeric(text))
				{
					var markSize = new System.Drawing.Size(50, 50);
					int markLeft = (int)Math.Round(left + (Conversions.ToDouble(text) - axisMin) * LargeBarWidth / scale - markSize.Width / 2.0);
					if (markLeft <= left)
					{
						markLeft = (int)Math.Round(left - markSize.Width / 2.0);
					}
					else if (markLeft >= left + LargeBarWidth)
					{
						markLeft = (int)Math.Round(left + LargeBarWidth - markSize.Width / 2.0);
					}
					int markTop = (int)Math.Round(top + LargeBarHeight / 2.0 - markSize.Height / 2.0);
					field = detail.Fields.Add("", "", markLeft, markTop, markSize.Width, markSize.Height);
					field.ShapeType = global::C1.C1Report.ShapeType.Rectangle;
					field.BorderStyle = global::C1.C1Report.BorderStyleEnum.Solid;
					if (Conversions.ToDouble(text) < lower)
					{
						field.BorderColor = System.Drawing.Color.Blue;
						field.BackColor = System.Drawing.Color.Blue;
					}
					else if (Conversions.ToDouble(text) > upper)
					{
						field.BorderColor = System.Drawing.Color.Red;
						field.BackColor = System.Drawing.Color.Red;
					}
					else
					{
						field.BorderColor = System.Drawing.Color.Black;
						field.BackColor = System.Drawing.Color.Black;
					}
					if (grayed)
					{
						field.BorderColor = System.Drawing.Color.Black;
						field.BackColor = System.Drawing.Color.Black;
					}
					field.SetZOrder(true);
				}
			}

			detail = null;
		}

		/// <summary>
		/// Draws the small version of DrawRangeBar with the same choice of case and the same axis
		/// arithmetic, but uses SmallBarWidth and SmallBarHeight. Its mark is the text kk.aoro() in
		/// a transparent 100-by-100 field set in the font kk.yge() at 4.5 points.
		/// </summary>
		private void DrawSmallRangeBar(object value, string lowerText, string upperText, int left, int top, bool grayed = false)
		{
			System.Drawing.Color lowColor = System.Drawing.Color.FromArgb(220, 220, 255);
			System.Drawing.Color highColor = System.Drawing.Color.FromArgb(255, 192, 192);
			if (grayed)
			{
				lowColor = System.Drawing.Color.FromArgb(240, 240, 240);
				highColor = System.Drawing.Color.FromArgb(240, 240, 240);
			}

			if (string.IsNullOrEmpty(lowerText) && upperText != (string)kk.ylh() && global::Microsoft.VisualBasic.Information.IsNumeric(upperText))
			{
				this.DrawSmallUpperLimitBar(value, global::Microsoft.VisualBasic.CompilerServices.Conversions.ToDouble(upperText), left, top, grayed);
				return;
			}
			if (lowerText != (string)kk.ylh() && global::Microsoft.VisualBasic.Information.IsNumeric(lowerText) && string.IsNullOrEmpty(upperText))
			{
				DrawSmallLowerLimitBar(value, global::Microsoft.VisualBasic.CompilerServices.Conversions.ToDouble(lowerText), left, top, grayed);
				return;
			}

			if (!global::Microsoft.VisualBasic.Information.IsNumeric(lowerText) || !global::Microsoft.VisualBasic.Information.IsNumeric(upperText))
			{
				return;
			}

			double lower = global::Microsoft.VisualBasic.CompilerServices.Conversions.ToDouble(lowerText);
			double upper = global::Microsoft.VisualBasic.CompilerServices.Conversions.ToDouble(upperText);
			if (upper == 0.0)
			{
				return;
			}

			double span = upper - lower;
			double scale = 0.0;
			if (lower == 0.0)
			{
				scale = upper * 1.5;
			}
			else if (lower < span / 2.0)
			{
				scale = lower + span * 1.5;
			}
			else
			{
				scale = span * 2.0;
			}

			// Unlike the large bar, this zero-scale branch skips DBNull and "" values before it
			// cleans the text.
			if (scale == 0.0)
			{
				var detail = C1Report1.Sections[global::C1.C1Report.SectionTypeEnum.Detail];
				var field = new global::C1.C1Report.Field();
				field = detail.Fields.Add((string)kk.aorj(), "", left, top, SmallBarWidth, SmallBarHeight);
				field.BackColor = System.Drawing.Color.White;
				field.BorderStyle = global::C1.C1Report.BorderStyleEnum.Solid;
				field.SetZOrder(true);

				if (!global::Microsoft.VisualBasic.Information.IsDBNull(value) && global::Microsoft.VisualBasic.CompilerServices.Operators.ConditionalCompareObjectNotEqual(value, "", false))
				{
					string text = Convert.ToString(value).Replace((string)kk.zqs(), "").Replace((string)kk.aork(), "");
					text = text.Replace((string)kk.zqq(), "").Replace((string)kk.aorl(), "");
					text = text.Replace((string)kk.yfr(), "").Replace((string)kk.aorm(), "");
					text = text.Replace((string)kk.ysb(), "").Replace((string)kk.ysc(), "");
					text = text.Replace((string)kk.ablf(), "").Replace((string)kk.aorn(), "");
					text = Strings.StrConv(text, global::Microsoft.VisualBasic.VbStrConv.Narrow, 0);

					if (global::Microsoft.VisualBasic.Information.IsNumeric(text))
					{
						var markSize = new System.Drawing.Size(100, 100);
						// The text field starts 75 units above the top of the bar.
						int markTop = top - 75;
						int markLeft;
						if (Conversions.ToDouble(text) < lower)
						{
							markLeft = (int)Math.Round(left - markSize.Width / 2.0);
						}
						else if (Conversions.ToDouble(text) > upper)
						{
							markLeft = (int)Math.Round(left + SmallBarWidth - markSize.Width / 2.0);
						}
						else
						{
							markLeft = (int)Math.Round(left - markSize.Width / 2.0);
						}
						field = detail.Fields.Add("", "", markLeft, markTop, markSize.Width, markSize.Height);
						field.Text = (string)kk.aoro();
						field.Font = new System.Drawing.Font((string)kk.yge(),4.5f);
						field.ForeColor = System.Drawing.Color.Black;
						field.BackColor = System.Drawing.Color.Transparent;
						field.SetZOrder(true);
					}
				}
				detail = null;
			}
			else
			{
				double halfSpan = span / 2.0;
				double axisMin = lower - halfSpan;
				if (axisMin < 0.0)
				{
					scale = scale + axisMin;
					axisMin = 0.0;
				}
				double axisMax = ((lower == 0.0) ? (upper + scale / 3.0) : (upper + halfSpan));
				int lowWidth = (int)Math.Round((lower - axisMin) * SmallBarWidth / (axisMax - axisMin));
				int highWidth = (int)Math.Round((axisMax - upper) * SmallBarWidth / (axisMax - axisMin));
				var detail = C1Report1.Sections[global::C1.C1Report.SectionTypeEnum.Detail];
				global::C1.C1Report.Field field = new global::C1.C1Report.Field();
				field = detail.Fields.Add((string)kk.aorj(), "", left, top, lowWidth, SmallBarHeight);
				field.BackColor = lowColor;
				field.BorderStyle = global::C1.C1Report.BorderStyleEnum.Solid;
				field.SetZOrder(true);
				field = detail.Fields.Add((string)kk.aorj(), "", left + lowWidth, top, SmallBarWidth - lowWidth - highWidth, SmallBarHeight);
				field.BackColor = System.Drawing.Color.White;
				field.BorderStyle = global::C1.C1Report.BorderStyleEnum.Solid;
				field.SetZOrder(true);
				field = detail.Fields.Add((string)kk.aorj(), "", left + SmallBarWidth - highWidth, top, highWidth, SmallBarHeight);
				field.BackColor = highColor;
				field.BorderStyle = global::C1.C1Report.BorderStyleEnum.Solid;
				field.SetZOrder(true);
				if (!global::Microsoft.VisualBasic.Information.IsDBNull(value) && global::Microsoft.VisualBasic.CompilerServices.Operators.ConditionalCompareObjectNotEqual(value, "", false))
				{
					string text = Convert.ToString(value).Replace((string)kk.zqs(), "").Replace((string)kk.aork(), "");
					text = text.Replace((string)kk.zqq(), "").Replace((string)kk.aorl(), "");
					text = text.Replace((string)kk.yfr(), "").Replace((string)kk.aorm(), "");
					text = text.Replace((string)kk.ysb(), "").Replace((string)kk.ysc(), "");
					text = text.Replace((string)kk.ablf(), "").Replace((string)kk.aorn(), "");
					text = Strings.StrConv(text, global::Microsoft.VisualBasic.VbStrConv.Narrow, 0);
					if (global::Microsoft.VisualBasic.Information.IsNumeric(text))
					{
						double measured = Conversions.ToDouble(text);
						var markSize = new System.Drawing.Size(100, 100);
						// Here the raw position is tested against the edges before the half-width
						// offset. Only an in-range mark is shifted left by 50, so a value at
						// axisMin gives markLeft == left and is pinned to the left edge.
						int markLeft = (int)Math.Round(left + (measured - axisMin) * SmallBarWidth / (axisMax - axisMin));
						if (markLeft <= left)
						{
							markLeft = (int)Math.Round(left - markSize.Width / 2.0);
						}
						else if (markLeft >= left + SmallBarWidth)
						{
							markLeft = (int)Math.Round(left + SmallBarWidth - markSize.Width / 2.0);
						}
						else
						{
							markLeft = (int)Math.Round(markLeft - markSize.Width / 2.0);
						}
						int markTop = top - 75;
						field = detail.Fields.Add("", "", markLeft, markTop, markSize.Width, markSize.Height);
						field.Text = (string)kk.aoro();
						field.Font = new System.Drawing.Font((string)kk.yge(), 4.5f);
						field.Align = global::C1.C1Report.FieldAlignEnum.CenterTop;
						field.ForeColor = System.Drawing.Color.Black;
						field.BackColor = System.Drawing.Color.Transparent;
						field.SetZOrder(true);
					}
				}
				detail = null;
			}
		}

		#endregion

	}
}
