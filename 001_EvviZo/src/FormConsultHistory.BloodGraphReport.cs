/*
 * Part of FormConsultHistory that draws small bars into the Detail section of C1Report1, draws
 * rounded panels with vertical titles, answers button and grid events, writes a text file for the
 * current record, and runs count and lookup queries. Both bar methods map a numeric range onto
 * SmallBarWidth report units, add coloured fields for the bands, and put a marker over the bar
 * where the parsed value falls. The output path runs from the drop-down button or the consult-day
 * selector into OutputFcrKarte, which reads CurrentKarte. Query methods build SQL from pieces and
 * map any failure to false or an empty value.
 */
#pragma warning disable CS1591
using System;
using System.Runtime.CompilerServices;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	public partial class FormConsultHistory : global::System.Windows.Forms.Form
	{
		/// <summary>
		/// Draws a bar of SmallBarWidth by SmallBarHeight at (left, top): a low band then a white
		/// band. The range starts at start and is span wide, with span = 3 × limit. For limit 40:
		/// span 120, start 10, lowWidth = (40 − 10) × SmallBarWidth / 120, a quarter of the bar. A
		/// zero limit gives span 0, so lowWidth is 0 and the whole bar is white.
		/// </summary>
		private void DrawSmallLowerLimitBar(object value, double limit, int left, int top, bool grayed)
		{
			var lowColor = global::System.Drawing.Color.FromArgb(byte.Parse("220"), byte.Parse("220"), byte.Parse("255"));
			var highColor = global::System.Drawing.Color.FromArgb(byte.Parse("255"), byte.Parse("192"), byte.Parse("192"));
			if (grayed)
			{
				lowColor = global::System.Drawing.Color.FromArgb(byte.Parse("240"), byte.Parse("240"), byte.Parse("240"));
				highColor = global::System.Drawing.Color.FromArgb(byte.Parse("240"), byte.Parse("240"), byte.Parse("240"));
			}

			double baseValue;
			double span;
			double startTemp;
			double start;
			int lowWidth;
			double endTemp;
			double end;
			int highWidth;
			global::C1.C1Report.Field field;

			baseValue = limit * 2d;
			span = baseValue * 1.5d;
			// For a non-negative limit this test is always true, so start is limit − 0.75 × limit;
			// the else branch only runs for a negative limit.
			if (!(limit < span / 4d))
			{
				startTemp = limit - span / 4d;
			}
			else
			{
				startTemp = 0d;
			}
			start = startTemp;
			lowWidth = span == 0d ? 0 : System.Convert.ToInt32(Math.Round((limit - start) * SmallBarWidth / span));
			if (limit != 0d)
			{
				endTemp = baseValue + span / 4d;
			}
			else
			{
				endTemp = baseValue + span / 3d;
			}
			end = endTemp;
			// With highWidth fixed at 0, the white field fills everything right of the low band.
			highWidth = 0;
			{
				var section = C1Report1.Sections[global::C1.C1Report.SectionTypeEnum.Detail];
				field = new global::C1.C1Report.Field();

				field = section.Fields.Add((string)global::g.kk.aorj(), "", left, top, lowWidth, SmallBarHeight);
				field.BackColor = lowColor;
				field.BorderStyle = global::C1.C1Report.BorderStyleEnum.Solid;
				// Each field is brought to the front as it is added, so later fields (the marker)
				// draw over earlier ones.
				field.SetZOrder(true);
				field = section.Fields.Add((string)global::g.kk.aorj(), "", left + lowWidth, top, SmallBarWidth - lowWidth - highWidth, SmallBarHeight);
				field.BackColor = global::System.Drawing.Color.White;
				field.BorderStyle = global::C1.C1Report.BorderStyleEnum.Solid;
				field.SetZOrder(true);

				// A DBNull or empty value draws the bar without a marker.
				if (!Conversions.ToBoolean(Information.IsDBNull(RuntimeHelpers.GetObjectValue(value)) || Operators.ConditionalCompareObjectEqual(value, "", false)))
				{
					string text;
					text = Conversions.ToString(value);
					// Fixed substrings are removed and the text is narrowed so that only a plain
					// number is left for IsNumeric; text that still isn't numeric gets no marker.
					text = text.Replace((string)global::g.kk.zqs(), "").Replace((string)global::g.kk.aork(), "");
					text = text.Replace((string)global::g.kk.zqq(), "").Replace((string)global::g.kk.aorl(), "");
					text = text.Replace((string)global::g.kk.yfr(), "").Replace((string)global::g.kk.aorm(), "");
					text = text.Replace((string)global::g.kk.ysb(), "").Replace((string)global::g.kk.ysc(), "");
					text = text.Replace((string)global::g.kk.ablf(), "").Replace((string)global::g.kk.aorn(), "");
					text = Strings.StrConv(text, VbStrConv.Narrow, 0);
					if (Versioned.IsNumeric(text))
					{
						double number;
						global::System.Drawing.Size markSize;
						int markLeft;
						int markTop;

						number = Conversions.ToDouble(text);
						markSize = new global::System.Drawing.Size(100, 100);
						// Maps the value onto the bar with the same scale as the bands. With limit
						// 40, SmallBarWidth 1000 and value 25, markLeft = left + (25 − 10) × 1000
						// / 120 ≈ left + 125, then left + 75 after centring the 100-wide mark.
						markLeft = span == 0d ? left : System.Convert.ToInt32(Math.Round(left + (number - start) * SmallBarWidth / span));
						// Values at or beyond either end are pinned so the mark is centred on that
						// edge rather than drawn outside the bar.
						if (markLeft <= left)
						{
							markLeft = System.Convert.ToInt32(Math.Round(left - markSize.Width / 2d));
						}
						else if (markLeft >= left + SmallBarWidth)
						{
							markLeft = System.Convert.ToInt32(Math.Round(left + SmallBarWidth - markSize.Width / 2d));
						}
						else
						{
							markLeft = System.Convert.ToInt32(Math.Round(markLeft - markSize.Width / 2d));
						}
						// The mark box is placed 75 units above the bar top so the glyph sits over
						// the bar.
						markTop = top - 75;
						field = section.Fields.Add("", "", markLeft, markTop, markSize.Width, markSize.Height);
						field.Text = (string)global::g.kk.aoro();
						field.Font = new global::System.Drawing.Font((string)global::g.kk.yge(), 4.5f);
						field.ForeColor = global::System.Drawing.Color.Black;
						field.BackColor = global::System.Drawing.Color.Transparent;
						field.SetZOrder(true);
					}
				}
				section = null;
			}
		}

		/// <summary>
		/// Draws the same kind of bar as DrawSmallLowerLimitBar, but as a white band then a high
		/// band on the right. For a positive limit, start is 0 and span is 1.5 × limit. The end is
		/// limit + span / 3 = 1.5 × limit, so highWidth = 0.5 × limit × SmallBarWidth / (1.5 ×
		/// limit), a third of the bar. For example, limit 30 gives span 45, end 45 and highWidth =
		/// SmallBarWidth / 3.
		/// </summary>
		private void DrawSmallUpperLimitBar(object value, double limit, int left, int top, bool grayed)
		{
			var lowColor = global::System.Drawing.Color.FromArgb(byte.Parse("220"), byte.Parse("220"), byte.Parse("255"));
			var highColor = global::System.Drawing.Color.FromArgb(byte.Parse("255"), byte.Parse("192"), byte.Parse("192"));
			if (grayed)
			{
				lowColor = global::System.Drawing.Color.FromArgb(byte.Parse("240"), byte.Parse("240"), byte.Parse("240"));
				highColor = global::System.Drawing.Color.FromArgb(byte.Parse("240"), byte.Parse("240"), byte.Parse("240"));
			}

			double baseValue;
			double span;
			double startTemp;
			double start;
			int lowWidth;
			double endTemp;
			double end;
			int highWidth;
			global::C1.C1Report.Field field;

			baseValue = 0d;
			span = limit * 1.5d;
			// With baseValue 0 and a positive limit, 0 < span / 4 holds, so start is 0 and
			// lowWidth below is 0; the white band then begins at left.
			if (!(baseValue < span / 4d))
			{
				startTemp = baseValue - span / 4d;
			}
			else
			{
				startTemp = 0d;
			}
			start = startTemp;
			lowWidth = span == 0d ? 0 : System.Convert.ToInt32(Math.Round((baseValue - start) * SmallBarWidth / span));
			if (baseValue != 0d)
			{
				endTemp = limit + span / 4d;
			}
			else
			{
				endTemp = limit + span / 3d;
			}
			end = endTemp;
			// A zero limit gives span 0, so highWidth is 0 and the bar is all white.
			highWidth = span == 0d ? 0 : System.Convert.ToInt32(Math.Round((end - limit) * SmallBarWidth / span));
			{
				var section = C1Report1.Sections[global::C1.C1Report.SectionTypeEnum.Detail];

				field = new global::C1.C1Report.Field();
				field = section.Fields.Add((string)global::g.kk.aorj(), "", left + lowWidth, top, SmallBarWidth - lowWidth - highWidth, SmallBarHeight);
				field.BackColor = global::System.Drawing.Color.White;
				field.BorderStyle = global::C1.C1Report.BorderStyleEnum.Solid;
				field.SetZOrder(true);

				// The high band is anchored to the right edge, so it always ends exactly at left +
				// SmallBarWidth.
				field = section.Fields.Add((string)global::g.kk.aorj(), "", left + SmallBarWidth - highWidth, top, highWidth, SmallBarHeight);
				field.BackColor = highColor;
				field.BorderStyle = global::C1.C1Report.BorderStyleEnum.Solid;
				field.SetZOrder(true);

				if (!Conversions.ToBoolean(Information.IsDBNull(RuntimeHelpers.GetObjectValue(value)) || Operators.ConditionalCompareObjectEqual(value, "", false)))
				{
					string text;
					text = Conversions.ToString(value);
					text = text.Replace((string)global::g.kk.zqs(), "").Replace((string)global::g.kk.aork(), "");
					text = text.Replace((string)global::g.kk.zqq(), "").Replace((string)global::g.kk.aorl(), "");
					text = text.Replace((string)global::g.kk.yfr(), "").Replace((string)global::g.kk.aorm(), "");
					text = text.Replace((string)global::g.kk.ysb(), "").Replace((string)global::g.kk.ysc(), "");
					text = text.Replace((string)global::g.kk.ablf(), "").Replace((string)global::g.kk.aorn(), "");
					text = Strings.StrConv(text, VbStrConv.Narrow, 0);
					if (Versioned.IsNumeric(text))
					{
						double number;
						global::System.Drawing.Size markSize;
						int markLeft;
						int markTop;

						number = Conversions.ToDouble(text);
						markSize = new global::System.Drawing.Size(100, 100);
						// With start 0, a value equal to limit lands two thirds of the way along,
						// at the boundary between the white and high bands.
						markLeft = span == 0d ? left : System.Convert.ToInt32(Math.Round(left + (number - start) * SmallBarWidth / span));
						if (markLeft <= left)
						{
							markLeft = System.Convert.ToInt32(Math.Round(left - markSize.Width / 2d));
						}
						else if (markLeft >= left + SmallBarWidth)
						{
							markLeft = System.Convert.ToInt32(Math.Round(left + SmallBarWidth - markSize.Width / 2d));
						}
						else
						{
							markLeft = System.Convert.ToInt32(Math.Round(markLeft - markSize.Width / 2d));
						}
						markTop = top - 75;
						field = section.Fields.Add("", "", markLeft, markTop, markSize.Width, markSize.Height);
						field.Text = (string)global::g.kk.aoro();
						field.Font = new global::System.Drawing.Font((string)global::g.kk.yge(), 4.5f);
						field.ForeColor = global::System.Drawing.Color.Black;
						field.BackColor = global::System.Drawing.Color.Transparent;
						field.SetZOrder(true);
					}
				}
				section = null;
			}
		}

		/// <summary>
		/// Draws a rounded background panel of the given size, then a 450-wide transparent label
		/// over it, whose text is the title spread one character at a time. The panel colour comes
		/// from a clinic setting: a first flag value of 1 selects SystemColors.Control, anything
		/// else selects colorP1. Greying replaces only ColorFrom.
		/// </summary>
		private void a(int left, int top, int width, int height, string title, bool grayed = false)
		{
			var useControlColor = global::w.ClinicSettings.a((string)global::g.kk.aaiz())[0] == 1;
			var controlColor = global::System.Drawing.SystemColors.Control;
			var gradient = new global::C1.C1Report.CustomFields.Gradient();

			gradient.Top = top + 3;
			gradient.Left = left;
			// The panel is 3 units lower and 22 shorter than the requested box, while the label
			// below starts at top and is 25 shorter.
			gradient.Height = height - 22;
			gradient.Width = width;
			gradient.ColorFrom = useControlColor ? controlColor : global::w.ac.colorP1;
			gradient.ColorTo = useControlColor ? controlColor : global::w.ac.colorP1;
			var corner = gradient.CornerRadius;
			corner.All = 180;
			gradient.CornerRadius = corner;
			gradient.LineWidth = 0;
			C1Report1.Sections[global::C1.C1Report.SectionTypeEnum.Detail].Fields.Add(gradient);

			if (grayed)
			{
				gradient.ColorFrom = global::System.Drawing.Color.FromArgb(byte.Parse("240"), byte.Parse("240"), byte.Parse("240"));
			}

			// The panel is sent to the back so the label and any bars drawn later stay visible
			// over it.
			gradient.SetZOrder(false);

			var label = C1Report1.Sections[global::C1.C1Report.SectionTypeEnum.Detail].Fields.Add("", "", left, top, 450, height - 25);
			label.Font = new global::System.Drawing.Font((string)global::g.kk.yge(), 11.0f, global::System.Drawing.FontStyle.Regular);
			label.Align = (global::C1.C1Report.FieldAlignEnum)7;
			label.BackColor = global::System.Drawing.Color.Transparent;
			label.SetZOrder(true);
			int lineCount;
			// The number of text lines that fit decides how the title is spread. For example,
			// height 600 with LineHeight 100 gives 6, which picks the middle branch for the first
			// and third known titles.
			lineCount = System.Convert.ToInt32(Math.Round((double)height / (double)LineHeight));
			// Three known titles each have thresholds. Above the upper one, characters are joined
			// with one separator; above the lower one, with another; otherwise a fixed shorter
			// text replaces the title. The second title needs more lines (9 and 5) than the others
			// (7 and 3).
			if (Operators.CompareString(title, (string)global::g.kk.aojx(), false) == 0)
			{
				if (lineCount > 7)
				{
					// Text is built by appending to the field, which starts as the empty text
					// given to Add. An empty title leaves the label empty.
					for (var i = 0; i <= title.Length - 1; i++)
					{
						if (i != 0)
						{
							label.Text += (string)global::g.kk.aore();
						}
						label.Text += Conversions.ToString(title[i]);
					}
				}
				else if (lineCount > 3)
				{
					for (var i = 0; i <= title.Length - 1; i++)
					{
						if (i != 0)
						{
							label.Text += (string)global::g.kk.ypq();
						}
						label.Text += Conversions.ToString(title[i]);
					}
				}
				else
				{
					label.Text = (string)global::g.kk.aorf();
				}
			}
			else if (Operators.CompareString(title, (string)global::g.kk.aciy(), false) == 0)
			{
				if (lineCount > 9)
				{
					for (var i = 0; i <= title.Length - 1; i++)
					{
						if (i != 0)
						{
							label.Text += (string)global::g.kk.aore();
						}
						label.Text += Conversions.ToString(title[i]);
					}
				}
				else if (lineCount > 5)
				{
					for (var i = 0; i <= title.Length - 1; i++)
					{
						if (i != 0)
						{
							label.Text += (string)global::g.kk.ypq();
						}
						label.Text += Conversions.ToString(title[i]);
					}
				}
				else
				{
					label.Text = (string)global::g.kk.aorg();
				}
			}
			else if (Operators.CompareString(title, (string)global::g.kk.aorh(), false) == 0)
			{
				if (lineCount > 7)
				{
					for (var i = 0; i <= title.Length - 1; i++)
					{
						if (i != 0)
						{
							label.Text += (string)global::g.kk.aore();
						}
						label.Text += Conversions.ToString(title[i]);
					}
				}
				else if (lineCount > 3)
				{
					for (var i = 0; i <= title.Length - 1; i++)
					{
						if (i != 0)
						{
							label.Text += (string)global::g.kk.ypq();
						}
						label.Text += Conversions.ToString(title[i]);
					}
				}
				else
				{
					label.Text = (string)global::g.kk.aori();
				}
			}
			else
			{
				// Any other title is always joined with the second separator, whatever the height.
				for (var i = 0; i <= title.Length - 1; i++)
				{
					if (i != 0)
					{
						label.Text += (string)global::g.kk.ypq();
					}
					label.Text += Conversions.ToString(title[i]);
				}
			}
		}

		/// <summary>
		/// Maps a category and subcategory to one of seven fixed strings. Both known categories
		/// test one subcategory of their own plus a shared one, and fall back to a per-category
		/// default. Any other category returns a single default, ignoring subCategory. Comparison
		/// is case-sensitive, and a null argument compares as empty.
		/// </summary>
		private string x(string category, string subCategory)
		{
			var result = "";
			if (Operators.CompareString(category, (string)global::g.kk.abcx(), false) == 0)
			{
				if (Operators.CompareString(subCategory, (string)global::g.kk.ablv(), false) == 0)
				{
					result = (string)global::g.kk.agzi();
				}
				else if (Operators.CompareString(subCategory, (string)global::g.kk.ablu(), false) == 0)
				{
					result = (string)global::g.kk.agzk();
				}
				else
				{
					result = (string)global::g.kk.agzm();
				}
			}
			else if (Operators.CompareString(category, (string)global::g.kk.abcy(), false) == 0)
			{
				if (Operators.CompareString(subCategory, (string)global::g.kk.ablw(), false) == 0)
				{
					result = (string)global::g.kk.agzo();
				}
				else if (Operators.CompareString(subCategory, (string)global::g.kk.ablu(), false) == 0)
				{
					result = (string)global::g.kk.agzq();
				}
				else
				{
					result = (string)global::g.kk.agzs();
				}
			}
			else
			{
				result = (string)global::g.kk.agzu();
			}
			return result;
		}

		private void HistoryButton4_Click(object sender, global::System.EventArgs e)
		{
			// Stops without opening the dialog when the license check fails.
			if (!global::w.EtcFunction.CheckLicense(true))
			{
				return;
			}
			// Opens the print-setting dialog in CSV mode with a one-element array holding an empty
			// string; the call blocks until the dialog closes.
			var dialog = new DialogPrintSettingBloodCerti(DialogPrintSettingBloodCerti.PrintMode.CSV, new[] { "" });
			dialog.ShowDialog(this);
		}

		private void HistoryDropDownButton2_MouseClick(object sender, global::System.Windows.Forms.MouseEventArgs e)
		{
			var button = (DropDownButton)sender;
			// A click right of Width − LinePosX is on the arrow part and opens the choice list; a
			// click elsewhere writes the file at once with no consult day.
			if (e.X >= button.Width - button.LinePosX)
			{
				// The list is placed just under the button, one unit left and two units up,
				// converted to screen coordinates, and is 30 units wider than the button.
				var offset = new global::System.Drawing.Point(-1, button.Height - 2);
				var location = button.PointToScreen(offset);
				var keys = new global::System.Collections.Generic.List<string>();
				var captions = new global::System.Collections.Generic.List<string>();

				// Keys and captions are added in pairs, so index i of one matches index i of the
				// other.
				keys.Add((string)global::g.kk.zaf());
				captions.Add((string)global::g.kk.angu());
				keys.Add((string)global::g.kk.zag());
				captions.Add((string)global::g.kk.angv());

				var items = new DropDownItems(location, button.Width + 30, keys.ToArray(), captions.ToArray());

				// The chosen key is handled in OutputItems_FormClosed, since Show returns at once.
				items.FormClosed += OutputItems_FormClosed;
				items.Show();
			}
			else
			{
				OutputFcrKarte();
			}
		}

		/// <summary>
		/// The work for this button is done in the MouseClick handler, which has the click position
		/// needed to tell the arrow from the body.
		/// </summary>
		private void HistoryDropDownButton2_Click(object sender, global::System.EventArgs e)
		{
		}

		private void ConsultDaySelector_FormClosed(object sender, global::System.Windows.Forms.FormClosedEventArgs e)
		{
			var form = (FormSelectConsultDay)sender;
			// The result and the chosen day are read before Dispose so that nothing is read from a
			// disposed form.
			var isOk = form.is_ok;
			var selectedDay = form.selected_day;

			form.Dispose();

			// Cancelling the selector writes nothing.
			if (isOk)
			{
				OutputFcrKarte(selectedDay);
			}
		}

		/// <summary>
		/// Writes a text file into the configured output folder, overwriting any earlier file. The
		/// file's content joins fixed pieces around the time from CurrentKarte and the consult day.
		/// A null consultDay leaves the day piece empty and picks the first flag value instead of
		/// the second. If the folder is missing, it shows a warning and writes nothing.
		/// </summary>
		private void OutputFcrKarte(string consultDay = null)
		{
			string FOLDER_PATH_FCR_OUTPUT = global::w.ClinicSettings.GetFcrEKarteOutputPath();

			if (!global::System.IO.Directory.Exists(FOLDER_PATH_FCR_OUTPUT))
			{
				string message = (string)global::g.kk.aoqk();
				global::System.Windows.Forms.MessageBox.Show(message, (string)global::g.kk.aoql(), global::System.Windows.Forms.MessageBoxButtons.OK, global::System.Windows.Forms.MessageBoxIcon.Exclamation);
				return;
			}

			var time = CurrentKarte.aao;
			// When ID padding is off, each part is re-formatted as an integer, so parts "09" and
			// "05" become "9" and "5". The time must have at least two numeric parts here; this
			// parsing is outside the try block.
			if (!global::w.ClinicSettings.IsFcrIdZeroPadded())
			{
				int hNum, mNum;

				hNum = Conversions.ToInteger(Strings.Split(time, (string)global::g.kk.yif())[0]);
				mNum = Conversions.ToInteger(Strings.Split(time, (string)global::g.kk.yif())[1]);

				time = Conversions.ToString(hNum) + (string)global::g.kk.yif() + Conversions.ToString(mNum);
			}

			var webPath = FOLDER_PATH_FCR_OUTPUT + (string)global::g.kk.aoqm();

			var content = new System.Text.StringBuilder();

			content.Append((string)global::g.kk.aoqn());
			content.Append((string)global::g.kk.aoqo());
			content.Append((string)global::g.kk.aoqp() + time + (string)global::g.kk.aoqq());
			content.Append((string)global::g.kk.aoqr() + consultDay + (string)global::g.kk.aoqs());

			content.Append((string)global::g.kk.aoqt() + (consultDay == null ? (string)global::g.kk.zaf() : (string)global::g.kk.ylh()) + (string)global::g.kk.aoqu());
			content.Append((string)global::g.kk.aoqv());
			content.Append((string)global::g.kk.aoqw());
			content.Append((string)global::g.kk.aoqx());

			try
			{
				// The encoding is looked up by name. Opening with append false replaces an
				// existing file.
				using (var writer = new global::System.IO.StreamWriter(webPath, false, global::System.Text.Encoding.GetEncoding((string)global::g.kk.zcx())))
				{
					writer.Write(content.ToString());
					writer.Close();
				}
			}
			catch (global::System.IO.IOException)
			{
				var msg = (string)global::g.kk.aoqy();
				global::System.Windows.Forms.MessageBox.Show(msg, (string)global::g.kk.aoql(), global::System.Windows.Forms.MessageBoxButtons.OK, global::System.Windows.Forms.MessageBoxIcon.Exclamation);
			}
			catch (global::System.UnauthorizedAccessException)
			{
				var msg = (string)global::g.kk.aoqz();
				global::System.Windows.Forms.MessageBox.Show(msg, (string)global::g.kk.aoql(), global::System.Windows.Forms.MessageBoxButtons.OK, global::System.Windows.Forms.MessageBoxIcon.Exclamation);
			}
			catch (global::System.Exception ex)
			{
				var msg = (string)global::g.kk.aora() + ex.Message;
				global::System.Windows.Forms.MessageBox.Show(msg, (string)global::g.kk.aoql(), global::System.Windows.Forms.MessageBoxButtons.OK, global::System.Windows.Forms.MessageBoxIcon.Exclamation);
			}
		}

		private void HistoryButton10_Click(object sender, global::System.EventArgs e)
		{
			// Opens the dialog modally for the current record's values and the consult date now
			// shown.
			var dialog = new DialogSysCoordVFile(CurrentKarte.aao, CurrentKarte.c, GetShownConsultDate());
			dialog.ShowDialog(this);
		}

		private void ShowGridContextMenu(object sender, global::System.Windows.Forms.MouseEventArgs e)
		{
			var grid = (global::C1.Win.C1FlexGrid.C1FlexGrid)sender;
			// Only a right-click on a data row (not a fixed header row) opens the menu.
			if (e.Button == global::System.Windows.Forms.MouseButtons.Right && grid.MouseRow >= grid.Rows.Fixed)
			{
				// Remembers which grid was clicked so the menu commands know which grid to act on.
				ContextMenuGrid = grid;

				// Command link 0 is enabled only when a data row exists above the clicked row, and
				// link 1 only when one exists below. With a single data row, both are disabled.
				if (grid.Rows.Fixed == grid.Rows.Count - 1)
				{
					C1ContextMenu1.CommandLinks[0].Command.Enabled = false;
					C1ContextMenu1.CommandLinks[1].Command.Enabled = false;
				}
				else if (grid.MouseRow == grid.Rows.Fixed)
				{
					C1ContextMenu1.CommandLinks[0].Command.Enabled = false;
					C1ContextMenu1.CommandLinks[1].Command.Enabled = true;
				}
				else if (grid.MouseRow == grid.Rows.Count - 1)
				{
					C1ContextMenu1.CommandLinks[0].Command.Enabled = true;
					C1ContextMenu1.CommandLinks[1].Command.Enabled = false;
				}
				else if (grid.MouseRow > grid.Rows.Fixed)
				{
					C1ContextMenu1.CommandLinks[0].Command.Enabled = true;
					C1ContextMenu1.CommandLinks[1].Command.Enabled = true;
				}

				// Moves the current row to the clicked row so the command acts on the row the menu
				// was opened for.
				grid.Row = grid.MouseRow;

				C1ContextMenu1.ShowContextMenu(grid, new global::System.Drawing.Point(e.X, e.Y));
			}
		}

		/// <summary>
		/// Counts consult-history rows for the current record (CurrentKarte.w) and the given key,
		/// returning true when the count is above zero. Single quotes in the key are doubled before
		/// it is placed in the SQL text, and a null key is treated as empty. Any exception,
		/// including a failed connection, returns false, which is indistinguishable from "no row".
		/// </summary>
		private bool HasConsultOn(string key)
		{
			var exists = false;
			try
			{
				using (var connection = new global::System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1))
				{
					connection.Open();

					var SQL = new[] { global::g.kk.yxz(), global::w.ac.TBL_CONSULT_HISTORY, global::g.kk.ypz(), Conversions.ToString(CurrentKarte.w), global::g.kk.amzw(), (key ?? "").Replace("'", "''"), global::g.kk.aapp() };
					var command = new global::System.Data.SqlClient.SqlCommand(string.Concat(SQL), connection);
					exists = Conversions.ToInteger(command.ExecuteScalar()) > 0;
				}
			}
			catch (global::System.Exception)
			{
				exists = false;
			}
			return exists;
		}

		/// <summary>
		/// Same count query as HasConsultOn, but matched on the numeric id. No quote escaping is
		/// needed because an int cannot carry quotes. Any failure returns false.
		/// </summary>
		private bool ConsultHistoryExists(int id)
		{
			var exists = false;
			try
			{
				using (var connection = new global::System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1))
				{
					connection.Open();

					var SQL = new[] { global::g.kk.yxz(), global::w.ac.TBL_CONSULT_HISTORY, global::g.kk.ahaz(), Conversions.ToString(id), global::g.kk.yqa() };

					var command = new global::System.Data.SqlClient.SqlCommand(string.Concat(SQL), connection);
					exists = Conversions.ToInteger(command.ExecuteScalar()) > 0;
				}
			}
			catch (global::System.Exception)
			{
				exists = false;
			}
			return exists;
		}

		/// <summary>
		/// Counts rows in the vaccine table for the current record, the escaped key and the number,
		/// returning true above zero. Opening the connection sits inside the try, so an unreachable
		/// database also yields false. The finally closes the connection even when the query
		/// throws.
		/// </summary>
		private bool wue(string key, int number)
		{
			var exists = false;
			using (var connection = new global::System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1))
			{
				var SQL = new[] { global::g.kk.yxz(), global::w.ac.TBL_VACCINE, global::g.kk.ypz(), Conversions.ToString(CurrentKarte.w), global::g.kk.anee(), (key ?? "").Replace("'", "''"), global::g.kk.aoqb(), Conversions.ToString(number), global::g.kk.yqa() };
				var command = new global::System.Data.SqlClient.SqlCommand(string.Concat(SQL), connection);

				try
				{
					connection.Open();
					exists = Conversions.ToInteger(command.ExecuteScalar()) > 0;
				}
				catch (global::System.Exception)
				{
				}
				finally
				{
					connection.Close();
				}
			}

			return exists;
		}

		/// <summary>
		/// Reads one stored value by id from the vaccine table and compares it with expected,
		/// case-sensitively. A DBNull result counts as empty. On any exception the stored value
		/// stays empty, so an empty expected value is then reported as unchanged.
		/// </summary>
		private bool IsVaccineUnchanged(string expected, int id)
		{
			var matches = false;
			{
				var stored = "";
				using (var connection = new global::System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1))
				{
					var SQL = new[] { global::g.kk.aoqa(), global::w.ac.TBL_VACCINE, global::g.kk.acgt(), Conversions.ToString(id), global::g.kk.yqa() };
					var command = new global::System.Data.SqlClient.SqlCommand(string.Concat(SQL), connection);

					try
					{
						connection.Open();
						var result = command.ExecuteScalar();
						stored = Information.IsDBNull(RuntimeHelpers.GetObjectValue(result)) ? "" : Conversions.ToString(result);
					}
					catch (global::System.Exception)
					{
					}
					finally
					{
						connection.Close();
					}
				}

				matches = Operators.CompareString(expected, stored, false) == 0;
			}
			return matches;
		}
	}
}
#pragma warning restore CS1591
