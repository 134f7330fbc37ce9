/*
 * Turns the free text typed into date filter boxes into a normalized form, and builds condition
 * strings from a column name and such text. DateTextBox_Enter saves the box's text in
 * DateTextOnEnter, so Enter must run before Leave. When NormalizeDateText rejects input, it
 * restores that saved text. The same partial class also finds a file's shell open command in the
 * registry and redraws or releases the overlay items. It also fills a report's header fields from
 * CurrentKarte and CurrentCustomer, sets print colours on report fields, and adds a large red
 * watermark field to a report's Detail section.
 */
namespace EvviZo
{
	using Microsoft.VisualBasic;
	using Microsoft.VisualBasic.CompilerServices;
	using Str = global::g.kk;

	public partial class FormConsultHistory : System.Windows.Forms.Form
	{
		/// <summary>
		/// Parses with DateTime.TryParse and re-formats the date with the Str.ydn format. Text that
		/// does not parse gives false and an empty string, so callers can test the bool and never
		/// see a partial value.
		/// </summary>
		private static bool TryFormatConditionDate(string text, out string formatted)
		{
			System.DateTime date;
			if (System.DateTime.TryParse(text, out date))
			{
				formatted = date.ToString((string)Str.ydn());
				return true;
			}

			formatted = "";
			return false;
		}

		/// <summary>
		/// Accepts only a non-empty string made wholly of '&lt;', '&gt;' and '='. "&lt;=" and
		/// "=&gt;" both pass, while "" and "&lt;a" fail. No check is made on the order or the
		/// number of the characters.
		/// </summary>
		private static bool IsComparisonOperator(string text)
		{
			if (string.IsNullOrEmpty(text))
			{
				return false;
			}

			foreach (char c in text)
			{
				if (c != '<' && c != '>' && c != '=')
				{
					return false;
				}
			}

			return true;
		}

		/// <summary>
		/// The length of the text picks the form of the condition. 10 is a bare date, 11 is a
		/// one-character operator plus a date, and 12 is a two-character operator plus a date. 21
		/// is two ten-character dates joined by one '-'. Any other length, a bad operator or a date
		/// that does not parse gives "". A null dateText throws on the Length call.
		/// </summary>
		private string BuildDateCondition(string dateText, string columnName)
		{
			switch (dateText.Length)
			{
				case 10:
					{
						string dateValue;
						if (!TryFormatConditionDate(dateText, out dateValue))
						{
							return "";
						}

						return (string)Str.yrw() + columnName + (string)Str.aful() + dateValue + (string)Str.ydw();
					}

				case 11:
					{
						// With length 11 the operator is the first character and the date is the
						// other ten. '<' followed by a ten-character date passes both checks.
						string comparison = dateText.Substring(0, 1);
						string dateValue;
						if (!IsComparisonOperator(comparison) || !TryFormatConditionDate(dateText.Substring(1), out dateValue))
						{
							return "";
						}

						return (string)Str.aost() + columnName +
							   (string)Str.afyb() + comparison + (string)Str.yff() +
							   dateValue + (string)Str.ydw();
					}

				case 12:
					{
						string comparison = dateText.Substring(0, 2);
						string dateValue;
						if (!IsComparisonOperator(comparison) || !TryFormatConditionDate(dateText.Substring(2), out dateValue))
						{
							return "";
						}

						return (string)Str.aost() + columnName +
							   (string)Str.afyb() + comparison + (string)Str.yff() +
							   dateValue + (string)Str.ydw();
					}

				case 21:
					{
						// Each date in a range must not contain '-' itself. Otherwise Split gives
						// more than two parts, and the method returns "".
						string[] range = dateText.Split(new[] { '-' });
						if (range.Length != 2)
						{
							return "";
						}

						string fromText;
						string toText;
						if (!TryFormatConditionDate(range[0], out fromText) || !TryFormatConditionDate(range[1], out toText))
						{
							return "";
						}

						return (string)Str.aost() +
							   columnName + (string)Str.aosu() + fromText +
							   (string)Str.aewt() + toText +
							   (string)Str.ydw();
					}

				default:
					{
						return "";
					}
			}
		}

		/// <summary>
		/// The sender is cast to TextBox, so this handler works only when it is attached to TextBox
		/// controls. It keeps the text as it was on entry, which NormalizeDateText puts back when
		/// the edit is rejected.
		/// </summary>
		private void DateTextBox_Enter(object sender, System.EventArgs e)
		{
			DateTextOnEnter = ((System.Windows.Forms.TextBox)sender).Text;
		}

		private void DateTextBox_Leave(object sender, System.EventArgs e)
		{
			NormalizeDateText((System.Windows.Forms.TextBox)sender);
		}

		private void DateTextBox_KeyPress(object sender, System.Windows.Forms.KeyPressEventArgs e)
		{
			FilterDateKey(ref e);
		}

		/// <summary>
		/// Digits, backspace (8), '-', '/', '&gt;', '&lt;' and '=' are the only keys passed
		/// through. Every other key is marked Handled, so it never reaches the box.
		/// </summary>
		private void FilterDateKey(ref System.Windows.Forms.KeyPressEventArgs e)
		{
			if (e.KeyChar < '0' || e.KeyChar > '9')
			{
				if (e.KeyChar != 8 && e.KeyChar != '-' &&
					e.KeyChar != '/' && e.KeyChar != '>' &&
					e.KeyChar != '<' && e.KeyChar != '=')
				{
					e.Handled = true;
				}
			}

			// Enter is marked Handled, so a carriage return is never inserted into the box.
			if (e.KeyChar == '\r')
			{
				e.Handled = true;
			}
		}

		/// <summary>
		/// Empty text is accepted as it is. Shorter text is rejected. Longer text is sorted by its
		/// first character into an operator-prefixed form, a plain number, a single date (8 to 10
		/// characters) or a range (17 to 21 characters). Valid input is rewritten in place. Invalid
		/// input shows a warning and falls back to DateTextOnEnter, but only when that saved text
		/// is non-empty. Otherwise the bad text stays in the box.
		/// </summary>
		private void NormalizeDateText(System.Windows.Forms.TextBox textBox)
		{
			string text = textBox.Text;
			if (text.Length == 0)
			{
				return;
			}

			string[] message;
			// Texts of one to three characters are always rejected. This also ensures that the
			// Substring(0, 2) calls below never run past the end of the text.
			if (text.Length < 4)
			{
				// The warning text includes the current date and time, formatted with the ydn and
				// abgt formats.
				message = new[] {
							(string)Str.abmz(), System.DateTime.Now.ToString((string)Str.ydn()),
							(string)Str.afua(), System.DateTime.Now.ToString((string)Str.abgt()),
							(string)Str.abnc()
						};
				System.Windows.Forms.MessageBox.Show(string.Join("", message), (string)Str.yxp(),
													 System.Windows.Forms.MessageBoxButtons.OK,
													 System.Windows.Forms.MessageBoxIcon.Exclamation);
				if (!DateTextOnEnter.Equals(""))
				{
					textBox.Text = DateTextOnEnter;
				}
			}
			else
			{
				string firstChar = text.Substring(0, 1);
				if (firstChar == (string)Str.zqs() || firstChar == (string)Str.zqq())
				{
					// Two-character prefixes are checked before one-character ones, so a
					// two-character operator is not cut down to its first character.
					if (text.Substring(0, 2).Equals((string)Str.afub()) | text.Substring(0, 2).Equals((string)Str.afuc()))
					{
						string comparison = text.Substring(0, 2);
						if (Information.IsNumeric(text.Substring(2)))
						{
							int number = Conversions.ToInteger(text.Substring(2));
							// Only numbers from 1 to 9998 are rewritten. Zero or 9999 and above
							// leave the text unchanged, and no warning is shown.
							if (number > 0 & number < 9999)
							{
								textBox.Text = comparison + string.Format((string)Str.abnd(), number);
							}
						}
						else
						{
							System.DateTime date;
							if (System.DateTime.TryParse(text.Substring(2), out date))
							{
								textBox.Text = comparison + date.ToString((string)Str.ydn());
							}
							else
							{
								message = new[] {
											(string)Str.afud(),
											System.DateTime.Now.ToString((string)Str.ydn()),
											(string)Str.afue(), System.DateTime.Now.ToString((string)Str.ydn()),
											(string)Str.abnb(), System.DateTime.Now.ToString((string)Str.abgt()),
											(string)Str.abnc()
										};
								System.Windows.Forms.MessageBox.Show(string.Join("", message), (string)Str.yxp(),
																	 System.Windows.Forms.MessageBoxButtons.OK,
																	 System.Windows.Forms.MessageBoxIcon.Exclamation);
								if (!DateTextOnEnter.Equals(""))
								{
									textBox.Text = DateTextOnEnter;
								}
							}
						}
					}
					else
					{
						string comparison = text.Substring(0, 1);
						if (Information.IsNumeric(text.Substring(1)))
						{
							int number = Conversions.ToInteger(text.Substring(1));
							if (number > 0 & number < 9999)
							{
								textBox.Text = comparison + string.Format((string)Str.abnd(), number);
							}
						}
						else
						{
							System.DateTime date;
							if (System.DateTime.TryParse(text.Substring(1), out date))
							{
								textBox.Text = comparison + date.ToString((string)Str.ydn());
							}
							else
							{
								message = new[] {
											(string)Str.afuf(),
											System.DateTime.Now.ToString((string)Str.ydn()),
											(string)Str.afug(), System.DateTime.Now.ToString((string)Str.ydn()),
											(string)Str.abnb(), System.DateTime.Now.ToString((string)Str.abgt()),
											(string)Str.abnc()
										};
								System.Windows.Forms.MessageBox.Show(string.Join("", message), (string)Str.yxp(),
																	 System.Windows.Forms.MessageBoxButtons.OK,
																	 System.Windows.Forms.MessageBoxIcon.Exclamation);
								if (!DateTextOnEnter.Equals(""))
								{
									textBox.Text = DateTextOnEnter;
								}
							}
						}
					}
				}
				else if (firstChar == (string)Str.aaak())
				{
					if (text.Substring(0, 2).Equals((string)Str.afuh()) || text.Substring(0, 2).Equals((string)Str.afui()))
					{
						string comparison = text.Substring(0, 2);
						if (Information.IsNumeric(text.Substring(2)))
						{
							int number = Conversions.ToInteger(text.Substring(2));
							if (number > 0 & number < 9999)
							{
								textBox.Text = comparison + string.Format((string)Str.abnd(), number);
							}
						}
						else
						{
							System.DateTime date;
							if (System.DateTime.TryParse(text.Substring(2), out date))
							{
								// In the date path the two prefixes of this branch are rewritten
								// to the afuc and afub forms used in the branch above. The numeric
								// path keeps the prefix as typed.
								comparison = comparison.Replace((string)Str.afuh(), (string)Str.afuc());
								comparison = comparison.Replace((string)Str.afui(), (string)Str.afub());
								textBox.Text = comparison + date.ToString((string)Str.ydn());
							}
							else
							{
								message = new[] {
											(string)Str.afud(),
											System.DateTime.Now.ToString((string)Str.ydn()),
											(string)Str.afub(), System.DateTime.Now.ToString((string)Str.ydn()),
											(string)Str.abnb(), System.DateTime.Now.ToString((string)Str.abgt()),
											(string)Str.abnc()
										};
								System.Windows.Forms.MessageBox.Show(string.Join("", message), (string)Str.yxp(),
																	 System.Windows.Forms.MessageBoxButtons.OK,
																	 System.Windows.Forms.MessageBoxIcon.Exclamation);
								if (!DateTextOnEnter.Equals(""))
								{
									textBox.Text = DateTextOnEnter;
								}
							}
						}
					}
					else
					{
						// Here the leading character is dropped from the result in both the
						// numeric and the date path. The rewritten text carries no prefix.
						if (Information.IsNumeric(text.Substring(1)))
						{
							int number = Conversions.ToInteger(text.Substring(1));
							if (number > 0 & number < 9999)
							{
								textBox.Text = string.Format((string)Str.abnd(), number);
							}
						}
						else
						{
							System.DateTime date;
							if (System.DateTime.TryParse(text.Substring(1), out date))
							{
								textBox.Text = date.ToString((string)Str.ydn());
							}
							else
							{
								message = new[] {
											(string)Str.afud(),
											System.DateTime.Now.ToString((string)Str.ydn()),
											(string)Str.afue(), System.DateTime.Now.ToString((string)Str.ydn()),
											(string)Str.abnb(), System.DateTime.Now.ToString((string)Str.abgt()),
											(string)Str.abnc()
										};
								System.Windows.Forms.MessageBox.Show(string.Join("", message), (string)Str.yxp(),
																	 System.Windows.Forms.MessageBoxButtons.OK,
																	 System.Windows.Forms.MessageBoxIcon.Exclamation);
								if (!DateTextOnEnter.Equals(""))
								{
									textBox.Text = DateTextOnEnter;
								}
							}
						}
					}
				}
				else if (Information.IsNumeric(text))
				{
					int number = Conversions.ToInteger(text);
					if (number > 0 & number < 9999)
					{
						textBox.Text = string.Format((string)Str.abnd(), number);
					}
				}
				else if (text.Length >= 8 && text.Length <= 10)
				{
					System.DateTime date;
					if (System.DateTime.TryParse(text, out date))
					{
						textBox.Text = date.ToString((string)Str.ydn());
					}
					else
					{
						message = new[] {
									(string)Str.abmz(), System.DateTime.Now.ToString((string)Str.ydn()),
									(string)Str.afua(), System.DateTime.Now.ToString((string)Str.abgt()),
									(string)Str.abnc()
								};
						System.Windows.Forms.MessageBox.Show(string.Join("", message), (string)Str.yxp(),
															 System.Windows.Forms.MessageBoxButtons.OK,
															 System.Windows.Forms.MessageBoxIcon.Exclamation);
						if (!DateTextOnEnter.Equals(""))
						{
							textBox.Text = DateTextOnEnter;
						}
					}
				}
				else if (text.Length >= 17 && text.Length <= 21)
				{
					string[] range = text.Split(new[] { '-' });

					System.DateTime fromDate;
					System.DateTime toDate;
					if (range.Length > 1 && System.DateTime.TryParse(range[0], out fromDate) && System.DateTime.TryParse(range[1], out toDate))
					{
						// A range is accepted when its end is the same as or later than its start.
						// It is rewritten as both dates in the ydn format, joined by yif. A
						// reversed range gets the same warning as a range that does not parse.
						if (System.DateTime.Compare(toDate, fromDate) >= 0)
						{
							textBox.Text = fromDate.ToString((string)Str.ydn()) + (string)Str.yif() +
										   toDate.ToString((string)Str.ydn());
						}
						else
						{
							message = new[] {
										(string)Str.afuj(),
										System.DateTime.Now.ToString((string)Str.ydn()),
										(string)Str.afuk(), System.DateTime.Now.ToString((string)Str.abgt()),
										(string)Str.abnc()
									};
							System.Windows.Forms.MessageBox.Show(string.Join("", message),
																 (string)Str.yxp(),
																 System.Windows.Forms.MessageBoxButtons.OK,
																 System.Windows.Forms.MessageBoxIcon.Exclamation);
							if (!DateTextOnEnter.Equals(""))
							{
								textBox.Text = DateTextOnEnter;
							}
						}
					}
					else
					{
						message = new[] {
									(string)Str.afuj(),
									System.DateTime.Now.ToString((string)Str.ydn()),
									(string)Str.afuk(), System.DateTime.Now.ToString((string)Str.abgt()),
									(string)Str.abnc()
								};
						System.Windows.Forms.MessageBox.Show(string.Join("", message), (string)Str.yxp(),
															 System.Windows.Forms.MessageBoxButtons.OK,
															 System.Windows.Forms.MessageBoxIcon.Exclamation);
						if (!DateTextOnEnter.Equals(""))
						{
							textBox.Text = DateTextOnEnter;
						}
					}
				}
				else
				{
					message = new[] {
								(string)Str.abmz(), System.DateTime.Now.ToString((string)Str.ydn()),
								(string)Str.afua(), System.DateTime.Now.ToString((string)Str.abgt()),
								(string)Str.abnc()
							};
					System.Windows.Forms.MessageBox.Show(string.Join("", message), (string)Str.yxp(),
														 System.Windows.Forms.MessageBoxButtons.OK,
														 System.Windows.Forms.MessageBoxIcon.Exclamation);
					if (!DateTextOnEnter.Equals(""))
					{
						textBox.Text = DateTextOnEnter;
					}
				}
			}
		}

		/// <summary>
		/// The first path tries the current user's entry for the extension: the aosf value, or else
		/// the first character of the aosh list used as a value name. It then reads the default
		/// value of that program's aosi key in ClassesRoot. A missing key or empty id throws on
		/// purpose, and any exception jumps to the fallback. The fallback goes from ClassesRoot's
		/// extension key through its file type to the aosj key. Failures there are swallowed and
		/// leave an empty command.
		/// </summary>
		private string GetOpenCommand(string filePath)
		{
			string extension = System.IO.Path.GetExtension(filePath);
			// Makes sure the extension starts with the xmk prefix before it is used in key names.
			// An empty extension is left empty.
			if (extension.Length > 0 && !extension.Substring(0, 1).Equals((string)Str.xmk()))
			{
				extension = (string)Str.xmk() + extension;
			}

			string command = "";
			string progId = "";
			Microsoft.Win32.RegistryKey key;
			try
			{
				key = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(string.Format((string)Str.aose(), extension));
				if (key != null)
				{
					progId = Conversions.ToString(key.GetValue((string)Str.aosf()));
					key.Close();
				}

				if (string.IsNullOrEmpty(progId))
				{
					key = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(string.Format((string)Str.aosg(), extension));
					if (key != null)
					{
						string mruList = Conversions.ToString(key.GetValue((string)Str.aosh()));
						progId = Conversions.ToString(key.GetValue(mruList.Substring(0, 1)));
						key.Close();
					}
					else
					{
						throw new System.Exception();
					}
				}

				if (!string.IsNullOrEmpty(progId))
				{
					key = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(string.Format((string)Str.aosi(), progId));
					if (key != null)
					{
						command = Conversions.ToString(key.GetValue(""));
						key.Close();
					}
					else
					{
						throw new System.Exception();
					}
				}
				else
				{
					throw new System.Exception();
				}
			}
			catch (System.Exception)
			{
				try
				{
					key = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(extension);
					if (key != null)
					{
						string fileType = Conversions.ToString(key.GetValue(""));
						key.Close();
						key = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(string.Format((string)Str.aosj(), fileType));
						if (key != null)
						{
							command = Conversions.ToString(key.GetValue(""));
							key.Close();
						}
					}
				}
				catch (System.Exception)
				{
				}
			}

			// Both placeholder forms in the command are replaced by the file path wrapped in xua
			// on each side. An empty command stays empty.
			command = command.Replace((string)Str.aosk(), (string)Str.xua() + filePath + (string)Str.xua());
			command = command.Replace((string)Str.aosl(), (string)Str.xua() + filePath + (string)Str.xua());
			string result = command;
			return result;
		}

		/// <summary>
		/// Each paint of the panel calls Redraw on every item in OverlayItems, in list order.
		/// </summary>
		private void ItemPanel_Paint(object sender, System.Windows.Forms.PaintEventArgs e)
		{
			foreach (w.OverlayItem item in OverlayItems)
			{
				item.Redraw();
			}
		}


		/// <summary>
		/// Calls Release on each overlay item. Nothing is redrawn here.
		/// </summary>
		private void RefreshItems()
		{
			foreach (w.OverlayItem item in OverlayItems)
			{
				item.Release();
			}
		}

		/// <summary>
		/// The status suffix depends on CurrentKarte.aat. Values 1 or 3 give aorz, values 2 or 4
		/// give aosa, and any other value adds nothing. The heading is built from CurrentKarte.c
		/// (plus ahbg when withSuffix is set), then K wrapped in ancg/ycw when showSubName is set.
		/// Then the status and extraText follow, each after an aosc separator. For example, if c is
		/// set, showSubName is false, aat is 2 and extraText is empty, the heading is c, aosc,
		/// aosa. If c is empty but a status exists, the heading starts with the separator.
		/// </summary>
		private void SetReportHeader(ref C1.C1Report.C1Report report, bool showPhoto, bool showSubName, bool withSuffix, string extraText)
		{
			string statusText = "";
			if (CurrentKarte.aat == 1 | CurrentKarte.aat == 3)
			{
				statusText = (string)Str.aorz();
			}
			else if (CurrentKarte.aat == 2 | CurrentKarte.aat == 4)
			{
				statusText = (string)Str.aosa();
			}

			C1.C1Report.FieldCollection fields = report.Fields;
			fields[(string)Str.aosb()].Text = (string)Str.afry() + CurrentKarte.aao;
			fields[(string)Str.alop()].Value = CurrentCustomer.x + (string)Str.xtr() + CurrentCustomer.mh + (string)Str.ahbf();
			string ownerText = CurrentCustomer.b + (string)Str.xtr() + CurrentCustomer.Q;
			fields[(string)Str.ahbk()].Value = ownerText;

			string heading = "";
			if (!string.IsNullOrEmpty(CurrentKarte.c))
			{
				heading = CurrentKarte.c + (withSuffix ? (string)Str.ahbg() : "");
			}

			if (showSubName && !string.IsNullOrEmpty(CurrentKarte.K))
			{
				heading = heading + (string)Str.ancg() + CurrentKarte.K + (string)Str.ycw();
			}

			if (statusText != "")
			{
				heading = heading + (string)Str.aosc() + statusText;
			}

			if (!string.IsNullOrEmpty(extraText))
			{
				heading = heading + (string)Str.aosc() + extraText;
			}

			fields[(string)Str.ampk()].Value = heading;

			fields[(string)Str.ampf()].Value = "";
			fields[(string)Str.aoil()].Value = "";
			fields[(string)Str.aosd()].Value = CurrentKarte.Q;
			fields[(string)Str.anbh()].Value = CurrentKarte.aau;

			// Only the last entry of abe is used for the photo, read from the image folder by its
			// Id. A missing file hides the field. An empty abe clears the picture but leaves
			// Visible as it was, and showPhoto false always hides it.
			if (showPhoto)
			{
				if (CurrentKarte.abe.Count > 0)
				{
					w.FaceImage lastImage = CurrentKarte.abe[CurrentKarte.abe.Count - 1];
					if (System.IO.File.Exists(w.ac.PATH_DATA_IMAGE_DIR + (string)Str.aaqs() + Conversions.ToString(lastImage.Id) +
											  (string)Str.aaqr()))
					{
						fields[(string)Str.anbg()].Picture =
							System.Drawing.Image.FromFile(w.ac.PATH_DATA_IMAGE_DIR + (string)Str.aaqs() +
														  Conversions.ToString(lastImage.Id) +
														  (string)Str.aaqr());
						fields[(string)Str.anbg()].Visible = true;
					}
					else
					{
						fields[(string)Str.anbg()].Visible = false;
					}
				}
				else
				{
					fields[(string)Str.anbg()].Picture = null;
				}
			}
			else
			{
				fields[(string)Str.anbg()].Visible = false;
			}
		}

		/// <summary>
		/// Each named field is cast to Gradient or read from report.Fields by name. A missing field
		/// or a field of another type throws.
		/// </summary>
		private void ApplyPrintColors(C1.C1Report.C1Report report)
		{
			((C1.C1Report.CustomFields.Gradient)report.Fields[(string)Str.anay()]).ColorFrom =
				System.Drawing.Color.Transparent;
			((C1.C1Report.CustomFields.Gradient)report.Fields[(string)Str.anay()]).ColorTo = System.Drawing.Color.Transparent;
			report.Fields[(string)Str.anay()].ForeColor = System.Drawing.Color.FromArgb(64, 64, 64);

			// Every report except aomf also gets the aorq, aorr and aors colour changes.
			if (report.ReportName != (string)Str.aomf())
			{
				report.Fields[(string)Str.aorq()].ForeColor = System.Drawing.Color.FromArgb(155, 155, 255);
				report.Fields[(string)Str.aorr()].Visible = true;
				report.Fields[(string)Str.aors()].BackColor = System.Drawing.Color.Transparent;
				report.Fields[(string)Str.aors()].ForeColor = System.Drawing.Color.FromArgb(64, 64, 64);
			}

			report.Fields[(string)Str.anaz()].ForeColor = System.Drawing.Color.FromArgb(0, 0, 240);
			report.Fields[(string)Str.anba()].ForeColor = System.Drawing.Color.FromArgb(0, 0, 240);
			report.Fields[(string)Str.ampu()].ForeColor = System.Drawing.Color.FromArgb(0, 0, 240);
			report.Fields[(string)Str.ampt()].ForeColor = System.Drawing.Color.FromArgb(0, 0, 240);

			string reportName = report.ReportName;
			// Only these report names get extra changes. aolx and aolq get the same three plain
			// gradients. Any other name keeps only the changes made above.
			if (reportName == (string)Str.aoox())
			{
				report.Fields[(string)Str.aort()].ForeColor = System.Drawing.Color.FromArgb(0, 0, 240);
				report.Fields[(string)Str.aoru()].ForeColor = System.Drawing.Color.FromArgb(0, 0, 240);
				report.Fields[(string)Str.aorv()].ForeColor = System.Drawing.Color.FromArgb(0, 0, 240);
				report.Fields[(string)Str.aorw()].ForeColor = System.Drawing.Color.FromArgb(0, 0, 240);
			}
			else if (reportName == (string)Str.aonq())
			{
				ApplyPlainGradient((C1.C1Report.CustomFields.Gradient)report.Fields[(string)Str.aoji()]);
				ApplyPlainGradient((C1.C1Report.CustomFields.Gradient)report.Fields[(string)Str.aorx()]);
				ApplyPlainGradient((C1.C1Report.CustomFields.Gradient)report.Fields[(string)Str.aojj()]);
				ApplyPlainGradient((C1.C1Report.CustomFields.Gradient)report.Fields[(string)Str.aory()]);
			}
			else if (reportName == (string)Str.aolx())
			{
				ApplyPlainGradient((C1.C1Report.CustomFields.Gradient)report.Fields[(string)Str.aoji()]);
				ApplyPlainGradient((C1.C1Report.CustomFields.Gradient)report.Fields[(string)Str.aojj()]);
				ApplyPlainGradient((C1.C1Report.CustomFields.Gradient)report.Fields[(string)Str.aoke()]);
			}
			else if (reportName == (string)Str.aolq())
			{
				ApplyPlainGradient((C1.C1Report.CustomFields.Gradient)report.Fields[(string)Str.aoji()]);
				ApplyPlainGradient((C1.C1Report.CustomFields.Gradient)report.Fields[(string)Str.aojj()]);
				ApplyPlainGradient((C1.C1Report.CustomFields.Gradient)report.Fields[(string)Str.aoke()]);
			}
		}

		/// <summary>
		/// Sets black text, transparent fill at both ends, line width 20 and a light gray border.
		/// </summary>
		private void ApplyPlainGradient(C1.C1Report.CustomFields.Gradient gradient)
		{
			gradient.ForeColor = System.Drawing.Color.Black;
			gradient.ColorFrom = System.Drawing.Color.Transparent;
			gradient.ColorTo = System.Drawing.Color.Transparent;
			gradient.LineWidth = 20.0;
			gradient.BorderColor = System.Drawing.Color.FromArgb(200, 200, 200);
		}

		/// <summary>
		/// Each call adds one more field to the Detail section, so calling it twice stacks two
		/// watermarks. SetZOrder(true) puts the field in front of the others. The field starts at
		/// the section origin with size 10000 by 5200.
		/// </summary>
		private void AddWatermark(C1.C1Report.C1Report report)
		{
			C1.C1Report.Field field = report.Sections[C1.C1Report.SectionTypeEnum.Detail].Fields.Add("", (string)Str.abhh(), 0.0, 0.0, 10000.0, 5200.0);
			field.Font = (C1.C1Report.Util.FontHolder)new System.Drawing.Font((string)Str.yge(), 72f, System.Drawing.FontStyle.Regular);
			field.Align = C1.C1Report.FieldAlignEnum.CenterMiddle;
			field.BackColor = System.Drawing.Color.Transparent;
			field.ForeColor = System.Drawing.Color.Red;
			field.SetZOrder(true);
		}

		/// <summary>
		/// Works like AddWatermark but always targets C1Report1, with a square 11000 by 11000
		/// field.
		/// </summary>
		private void AddWatermarkPortrait()
		{
			System.Drawing.Font font = new System.Drawing.Font((string)Str.yge(), 72f, System.Drawing.FontStyle.Regular);
			C1.C1Report.Field field = C1Report1.Sections[C1.C1Report.SectionTypeEnum.Detail].Fields.Add("", (string)Str.abhh(), 0.0, 0.0, 11000.0, 11000.0);
			field.Font = (C1.C1Report.Util.FontHolder)font;
			field.Align = C1.C1Report.FieldAlignEnum.CenterMiddle;
			field.BackColor = System.Drawing.Color.Transparent;
			field.ForeColor = System.Drawing.Color.Red;
			field.SetZOrder(true);
		}

		/// <summary>
		/// Works like AddWatermarkPortrait on C1Report1, but with a wide 16000 by 8000 field.
		/// </summary>
		private void AddWatermarkLandscape()
		{
			C1.C1Report.Field field = C1Report1.Sections[C1.C1Report.SectionTypeEnum.Detail].Fields.Add("", (string)Str.abhh(), 0.0, 0.0, 16000.0, 8000.0);
			field.Font = (C1.C1Report.Util.FontHolder)new System.Drawing.Font((string)Str.yge(), 72f, System.Drawing.FontStyle.Regular);
			field.Align = C1.C1Report.FieldAlignEnum.CenterMiddle;
			field.BackColor = System.Drawing.Color.Transparent;
			field.ForeColor = System.Drawing.Color.Red;
			field.SetZOrder(true);
		}
	}
}
