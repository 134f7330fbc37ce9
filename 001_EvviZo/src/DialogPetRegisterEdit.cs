/*
 * Handles the field events and helper lookups of the pet registration dialog, which is split
 * across partial files. Date text boxes check their text when focus leaves: text that parses is
 * rewritten in one fixed format, and text that does not is replaced by the value kept in an
 * m_prev_* field. Pick-list combo boxes turn yellow and open their list when entered empty, and
 * most fields swallow the Enter key. The face image button runs an external image editor and
 * blocks until it exits. Face image numbers and paths, and customer deletion, go through
 * whole-table ADO.NET adapters. Shared state includes m_proc, m_taboo, the m_prev_* fields and the
 * static EtcFunction.frm_notice.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Diagnostics;
using System.Drawing;
using System.Drawing.Imaging;
using System.IO;
using System.Runtime.CompilerServices;
using System.Text;
using System.Windows.Forms;
using global::w;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	public partial class DialogPetRegisterEdit
	{
		/// <summary>
		/// Holds the external image-editor process. pbx_face_DragDrop returns early while this is
		/// non-null, and btn_face_regisit_Click sets it back to null after its run. The setter is
		/// synchronized on the dialog instance.
		/// </summary>
		private Process m_proc
		{
			get
			{
				return _m_proc;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_m_proc = value;
			}
		}

		/// <summary>
		/// One flag is shared by every date box wired to tbx_date_MouseDown and tbx_date_MouseUp,
		/// so it only tells whether a button is held over any of them.
		/// </summary>
		private void tbx_date_MouseDown(object sender, MouseEventArgs e)
		{
			m_is_mousedown = true;
		}

		private void tbx_date_MouseUp(object sender, MouseEventArgs e)
		{
			m_is_mousedown = false;
		}

		/// <summary>
		/// Recomputes the age display on every edit. Partial text reaches DispAge too, and the
		/// death-date box calls it the same way.
		/// </summary>
		private void tbx_birthday_TextChanged(object sender, EventArgs e)
		{
			DispAge();
		}

		private void tbx_kyoken_date_KeyPress(object sender, KeyPressEventArgs e)
		{
			InputDateOnly(ref e);
		}

		private void tbx_kyoken_date_MouseClick(object sender, MouseEventArgs e)
		{
		}

		/// <summary>
		/// Empty text is left alone. Text that Information.IsDate accepts under VB date rules is
		/// rewritten in the fixed format. Anything else shows a message with today's date in two
		/// sample formats and restores m_prev_deadday.
		/// </summary>
		private void tbx_deadday_Leave(object sender, EventArgs e)
		{
			TextBox textBox = (TextBox)sender;
			string text = textBox.Text;
			if (Operators.CompareString(text, "", TextCompare: false) == 0)
			{
				return;
			}
			if (Information.IsDate(text))
			{
				textBox.Text = Conversions.ToDate(text).ToString((string)global::g.kk.ydn());
				return;
			}
			DialogDefault dialogDefault = new DialogDefault((string)global::g.kk.abmz() + DateAndTime.Today.ToString((string)global::g.kk.ydn()) + (string)global::g.kk.abnb() + DateAndTime.Today.ToString((string)global::g.kk.abgt()) + (string)global::g.kk.abnc(), (string)global::g.kk.yxp(), MessageBoxButtons.OK, SystemIcons.Exclamation);
			dialogDefault.ShowDialog(this);
			// Focus is requested before the text is restored, so the user stays in the field being
			// corrected.
			textBox.Focus();
			textBox.Text = m_prev_deadday;
		}

		private void tbx_deadday_TextChanged(object sender, EventArgs e)
		{
			DispAge();
		}

		private void tbx_deadday_MouseClick(object sender, MouseEventArgs e)
		{
		}

		/// <summary>
		/// The notice window is closed before any prompt so it does not stay over the dialog. Only
		/// MODE_NEW asks for confirmation, with No as the default. MODE_ADD and MODE_EDIT close at
		/// once, and any other mode value leaves the dialog open.
		/// </summary>
		private void btn_cancel_Click(object sender, EventArgs e)
		{
			CloseNotice();
			int num = mode;
			if (num == MODE_NEW)
			{
				DialogResult dialogResult = MessageBox.Show((string)global::g.kk.avnd(), (string)global::g.kk.agho(), MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button2);
				if (dialogResult == DialogResult.Yes)
				{
					is_registered = false;
					is_edited = false;
					ClearEditData();
					Close();
				}
			}
			else if (num == MODE_ADD || num == MODE_EDIT)
			{
				is_registered = false;
				is_edited = false;
				ClearEditData();
				Close();
			}
		}

		/// <summary>
		/// The notice is kept in the static EtcFunction.frm_notice so that CloseNotice can find it
		/// later. Activate takes focus back after Show activates the new notice form.
		/// </summary>
		private void ShowNotice(string message)
		{
			global::w.EtcFunction.frm_notice = new FormNotice(message);
			global::w.EtcFunction.frm_notice.Show();
			Activate();
		}

		private void ShowNotice(string message, Point location)
		{
			global::w.EtcFunction.frm_notice = new FormNotice(message, location);
			global::w.EtcFunction.frm_notice.Show();
			Activate();
		}

		/// <summary>
		/// Setting the static back to null makes a second call do nothing, so this can run whether
		/// or not a notice is open.
		/// </summary>
		private void CloseNotice()
		{
			if (global::w.EtcFunction.frm_notice != null)
			{
				global::w.EtcFunction.frm_notice.Close();
				global::w.EtcFunction.frm_notice.Dispose();
				global::w.EtcFunction.frm_notice = null;
			}
		}

		/// <summary>
		/// Loads every row of the customer table, deletes the row matched by the filter built from
		/// custId, and writes the change back. If no row matches, Select returns an empty array and
		/// index 0 throws. That case, and any database error, is caught and ignored, so the caller
		/// gets no result either way.
		/// </summary>
		private void DeleteCustData(string custId)
		{
			try
			{
				SqlDataAdapter adapter = new SqlDataAdapter((string)global::g.kk.ypv() + global::w.ac.TBL_CUSTDATA, global::w.ac.ConnectionString1);
				DataTable table = new DataTable();
				adapter.Fill(table);
				// The builder is never read, but creating it attaches the generated DELETE command
				// to the adapter, and Update needs that command.
				SqlCommandBuilder builder = new SqlCommandBuilder(adapter);
				DataRow row = table.Select((string)global::g.kk.adtv() + custId + (string)global::g.kk.ydw())[0];
				row.Delete();
				adapter.Update(table);
			}
			catch (Exception)
			{
			}
		}

		/// <summary>
		/// Opens the list only when the combo is empty and not yet focused. An empty combo that
		/// already has focus keeps its list closed.
		/// </summary>
		private void ShowDropDownIfEmpty(ComboBox comboBox)
		{
			if (Operators.CompareString(comboBox.Text, "", TextCompare: false) == 0 && !comboBox.Focused)
			{
				comboBox.DroppedDown = true;
				Cursor = Cursors.Default;
			}
		}

		/// <summary>
		/// This pattern repeats for breed, hair colour, build, character, feedlot, liked food and
		/// dietary. Entering paints the box LemonChiffon and opens the list when it is empty. The
		/// helper checks emptiness again.
		/// </summary>
		private void cbbx_kind_Enter(object sender, EventArgs e)
		{
			((ComboBox)sender).BackColor = Color.LemonChiffon;
			ComboBox comboBox = (ComboBox)sender;
			if (Operators.CompareString(comboBox.Text, "", TextCompare: false) == 0)
			{
				ShowDropDownIfEmpty(comboBox);
			}
		}

		/// <summary>
		/// Setting SelectionStart to the text length puts the caret after the last character, so
		/// typing appends instead of replacing. The same-shaped GotFocus handlers below do the same
		/// for the other pick lists.
		/// </summary>
		private void cbbx_kind_GotFocus(object sender, EventArgs e)
		{
			ComboBox comboBox = (ComboBox)sender;
			if (Operators.CompareString(comboBox.Text, "", TextCompare: false) != 0)
			{
				comboBox.SelectionStart = comboBox.Text.Length;
			}
		}

		private void cbbx_kind_Leave(object sender, EventArgs e)
		{
		}

		private void cbbx_breed_Enter(object sender, EventArgs e)
		{
			((ComboBox)sender).BackColor = Color.LemonChiffon;
			ComboBox comboBox = (ComboBox)sender;
			if (Operators.CompareString(comboBox.Text, "", TextCompare: false) == 0)
			{
				ShowDropDownIfEmpty(comboBox);
			}
		}

		private void cbbx_breed_GotFocus(object sender, EventArgs e)
		{
			ComboBox comboBox = (ComboBox)sender;
			if (Operators.CompareString(comboBox.Text, "", TextCompare: false) != 0)
			{
				comboBox.SelectionStart = comboBox.Text.Length;
			}
		}

		private void cbbx_breed_Leave(object sender, EventArgs e)
		{
		}

		private void cbbx_haircolor_Enter(object sender, EventArgs e)
		{
			((ComboBox)sender).BackColor = Color.LemonChiffon;
			ComboBox comboBox = (ComboBox)sender;
			if (Operators.CompareString(comboBox.Text, "", TextCompare: false) == 0)
			{
				ShowDropDownIfEmpty(comboBox);
			}
		}

		private void cbbx_haircolor_GotFocus(object sender, EventArgs e)
		{
			ComboBox comboBox = (ComboBox)sender;
			if (Operators.CompareString(comboBox.Text, "", TextCompare: false) != 0)
			{
				comboBox.SelectionStart = comboBox.Text.Length;
			}
		}

		private void cbbx_haircolor_Leave(object sender, EventArgs e)
		{
		}

		private void cbbx_build_Enter(object sender, EventArgs e)
		{
			((ComboBox)sender).BackColor = Color.LemonChiffon;
			ComboBox comboBox = (ComboBox)sender;
			if (Operators.CompareString(comboBox.Text, "", TextCompare: false) == 0)
			{
				ShowDropDownIfEmpty(comboBox);
			}
		}

		private void cbbx_build_GotFocus(object sender, EventArgs e)
		{
			ComboBox comboBox = (ComboBox)sender;
			if (Operators.CompareString(comboBox.Text, "", TextCompare: false) != 0)
			{
				comboBox.SelectionStart = comboBox.Text.Length;
			}
		}

		private void cbbx_build_Leave(object sender, EventArgs e)
		{
		}

		private void cbbx_character_Enter(object sender, EventArgs e)
		{
			((ComboBox)sender).BackColor = Color.LemonChiffon;
			ComboBox comboBox = (ComboBox)sender;
			if (Operators.CompareString(comboBox.Text, "", TextCompare: false) == 0)
			{
				ShowDropDownIfEmpty(comboBox);
			}
		}

		private void cbbx_character_GotFocus(object sender, EventArgs e)
		{
			ComboBox comboBox = (ComboBox)sender;
			if (Operators.CompareString(comboBox.Text, "", TextCompare: false) != 0)
			{
				comboBox.SelectionStart = comboBox.Text.Length;
			}
		}

		private void cbbx_character_Leave(object sender, EventArgs e)
		{
		}

		private void cbbx_feedlot_Enter(object sender, EventArgs e)
		{
			((ComboBox)sender).BackColor = Color.LemonChiffon;
			ComboBox comboBox = (ComboBox)sender;
			if (Operators.CompareString(comboBox.Text, "", TextCompare: false) == 0)
			{
				ShowDropDownIfEmpty(comboBox);
			}
		}

		private void cbbx_feedlot_GotFocus(object sender, EventArgs e)
		{
			ComboBox comboBox = (ComboBox)sender;
			if (Operators.CompareString(comboBox.Text, "", TextCompare: false) != 0)
			{
				comboBox.SelectionStart = comboBox.Text.Length;
			}
		}

		private void cbbx_feedlot_Leave(object sender, EventArgs e)
		{
		}

		private void cbbx_likefood_Enter(object sender, EventArgs e)
		{
			((ComboBox)sender).BackColor = Color.LemonChiffon;
			ComboBox comboBox = (ComboBox)sender;
			if (Operators.CompareString(comboBox.Text, "", TextCompare: false) == 0)
			{
				ShowDropDownIfEmpty(comboBox);
			}
		}

		private void cbbx_likefood_GotFocus(object sender, EventArgs e)
		{
			ComboBox comboBox = (ComboBox)sender;
			if (Operators.CompareString(comboBox.Text, "", TextCompare: false) != 0)
			{
				comboBox.SelectionStart = comboBox.Text.Length;
			}
		}

		private void cbbx_likefood_Leave(object sender, EventArgs e)
		{
		}

		private void cbbx_dietary_Enter(object sender, EventArgs e)
		{
			((ComboBox)sender).BackColor = Color.LemonChiffon;
			ComboBox comboBox = (ComboBox)sender;
			if (Operators.CompareString(comboBox.Text, "", TextCompare: false) == 0)
			{
				ShowDropDownIfEmpty(comboBox);
			}
		}

		private void cbbx_dietary_GotFocus(object sender, EventArgs e)
		{
			ComboBox comboBox = (ComboBox)sender;
			if (Operators.CompareString(comboBox.Text, "", TextCompare: false) != 0)
			{
				comboBox.SelectionStart = comboBox.Text.Length;
			}
		}

		private void cbbx_dietary_Leave(object sender, EventArgs e)
		{
		}

		private void cbbx_sex_Enter(object sender, EventArgs e)
		{
		}

		/// <summary>
		/// Uses the shared colour helper instead of setting the colour inline, then applies the
		/// same empty-list drop-down rule.
		/// </summary>
		private void cbbx_dead_Enter(object sender, EventArgs e)
		{
			SetEnterColor(sender, e);
			ShowDropDownIfEmpty((ComboBox)sender);
		}

		/// <summary>
		/// Only TextBox, ComboBox and RichTextBox senders change colour; any other control is left
		/// as it is. TextBox and RichTextBox both derive from TextBoxBase and not from each other,
		/// so the order of the checks does not matter.
		/// </summary>
		private void SetEnterColor(object sender, EventArgs e)
		{
			Color color = Color.LemonChiffon;
			if (sender is TextBox)
			{
				((TextBox)sender).BackColor = color;
			}
			else if (sender is ComboBox)
			{
				((ComboBox)sender).BackColor = color;
			}
			else if (sender is RichTextBox)
			{
				((RichTextBox)sender).BackColor = color;
			}
		}

		/// <summary>
		/// Always resets to White, whatever colour the control had before it was entered.
		/// </summary>
		private void SetLeaveColor(object sender, EventArgs e)
		{
			Color color = Color.White;
			if (sender is TextBox)
			{
				((TextBox)sender).BackColor = color;
			}
			else if (sender is ComboBox)
			{
				((ComboBox)sender).BackColor = color;
			}
			else if (sender is RichTextBox)
			{
				((RichTextBox)sender).BackColor = color;
			}
		}

		private void rtbx_pet_memo_Enter(object sender, EventArgs e)
		{
			SetEnterColor(sender, e);
		}

		private void rtbx_pet_memo_Leave(object sender, EventArgs e)
		{
			SetLeaveColor(sender, e);
		}

		/// <summary>
		/// Checks the license first, then starts the image editor with a random temporary file name
		/// as its argument. m_tmpfilename keeps that name after the process ends. WaitForExit
		/// blocks the UI thread, so the Idle handler registered here only runs after this method
		/// returns.
		/// </summary>
		private void btn_face_regisit_Click(object sender, EventArgs e)
		{
			global::w.EtcFunction.CheckLicense(true);
			m_proc = new Process();
			m_tmpfilename = Path.GetRandomFileName() + (string)global::g.kk.yae();
			m_proc.StartInfo.Arguments = (string)global::g.kk.xua() + m_tmpfilename + (string)global::g.kk.xua();
			m_proc.StartInfo.FileName = global::w.ac.PATH_IMAGEEDITOR;
			Application.Idle += CallWaitProc_Idle;
			Cursor = Cursors.WaitCursor;
			m_proc.Start();
			m_proc.WaitForExit();
			m_proc.Close();
			m_proc = null;
		}

		/// <summary>
		/// Scans every stored face image number. For example, stored numbers 3 and 7 give 8, and an
		/// empty table gives 1.
		/// </summary>
		private int GetNextFaceImageNo()
		{
			int result = 1;
			try
			{
				// The query is a fixed prefix plus the face image table name and has no filter, so
				// every row is loaded.
				SqlDataAdapter adapter = new SqlDataAdapter((string)global::g.kk.ambm() + global::w.ac.TBL_FACEIMAGE, global::w.ac.ConnectionString1);
				DataTable table = new DataTable();
				adapter.Fill(table);
				// The next number is one past the highest stored number (the first column, as
				// GetFaceImagePath reads it), so deleted rows leave no number to repeat; any database
				// error leaves the result at 1.
				foreach (DataRow row in table.Rows)
				{
					result = Math.Max(result, checked(Conversions.ToInteger(row[0]) + 1));
				}
			}
			catch (Exception)
			{
			}
			return result;
		}

		/// <summary>
		/// Returns the image path of the last row that matches the breed's id, or "" when no row
		/// matches. On a database error it shows the exception message in a box and also returns
		/// "".
		/// </summary>
		private string GetFaceImagePath(BreedItemRef breed)
		{
			string result = "";
			try
			{
				// Single quotes in the id are doubled so the value stays inside the SQL string
				// literal. A null id is treated as "".
				string query = (string)global::g.kk.ambm() + global::w.ac.TBL_FACEIMAGE + (string)global::g.kk.aate() + (breed.m_id ?? "").Replace("'", "''") + (string)global::g.kk.avmn();
				SqlDataAdapter adapter = new SqlDataAdapter(query, global::w.ac.ConnectionString1);
				DataTable table = new DataTable();
				adapter.Fill(table);
				if (table.Rows.Count != 0)
				{
					// The path is the image directory plus a prefix, then the first column of the
					// last returned row, then a suffix. Which row comes last depends on the order
					// the query returns.
					result = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(global::w.ac.PATH_DATA_IMAGE_DIR + (string)global::g.kk.aaqs(), table.Rows[checked(table.Rows.Count - 1)][0]), global::g.kk.aaqr()));
				}
			}
			catch (Exception ex)
			{
				MessageBox.Show(ex.Message);
			}
			return result;
		}

		private string GetExifDateTime(Image image)
		{
			// Parses the hexadecimal string into the property id this method looks for.
			int propertyId = Convert.ToInt32((string)global::g.kk.ablr(), 16);
			string text = "";
			foreach (PropertyItem item in image.PropertyItems)
			{
				// Type 2 is the GDI+ ASCII property type. If several items match, the last one
				// read wins.
				if (item.Id == propertyId && item.Type == 2)
				{
					// The property value is a NUL-terminated byte array, so trailing '\0'
					// characters are trimmed after decoding.
					text = Encoding.ASCII.GetString(item.Value).Trim('\0');
				}
			}
			if (Operators.CompareString(text, "", TextCompare: false) != 0)
			{
				// Keeps only the part before the first space, dropping anything after it.
				text = text.Split(' ')[0];
				// Start 1 and Count 2 replace at most the first two occurrences, compared
				// case-insensitively, so later occurrences stay as they are. With no matching
				// property the result stays "".
				text = Strings.Replace(text, (string)global::g.kk.zfm(), (string)global::g.kk.xpw(), 1, 2, CompareMethod.Text);
			}
			return text;
		}

		/// <summary>
		/// Setting Handled on a carriage return keeps the Enter key from reaching the control. The
		/// same guard is repeated for each pick list and free-text field below.
		/// </summary>
		private void tbx_petname_KeyPress(object sender, KeyPressEventArgs e)
		{
			if (e.KeyChar == '\r')
			{
				e.Handled = true;
			}
		}

		private void cbbx_kind_KeyPress(object sender, KeyPressEventArgs e)
		{
			if (e.KeyChar == '\r')
			{
				e.Handled = true;
			}
		}

		private void cbbx_breed_KeyPress(object sender, KeyPressEventArgs e)
		{
			if (e.KeyChar == '\r')
			{
				e.Handled = true;
			}
		}

		private void cbbx_haircolor_KeyPress(object sender, KeyPressEventArgs e)
		{
			if (e.KeyChar == '\r')
			{
				e.Handled = true;
			}
		}

		private void cbbx_build_KeyPress(object sender, KeyPressEventArgs e)
		{
			if (e.KeyChar == '\r')
			{
				e.Handled = true;
			}
		}

		private void cbbx_character_KeyPress(object sender, KeyPressEventArgs e)
		{
			if (e.KeyChar == '\r')
			{
				e.Handled = true;
			}
		}

		private void cbbx_feedlot_KeyPress(object sender, KeyPressEventArgs e)
		{
			if (e.KeyChar == '\r')
			{
				e.Handled = true;
			}
		}

		private void cbbx_likefood_KeyPress(object sender, KeyPressEventArgs e)
		{
			if (e.KeyChar == '\r')
			{
				e.Handled = true;
			}
		}

		private void cbbx_dietary_KeyPress(object sender, KeyPressEventArgs e)
		{
			if (e.KeyChar == '\r')
			{
				e.Handled = true;
			}
		}

		private void tbx_kyoken_no_KeyPress(object sender, KeyPressEventArgs e)
		{
			if (e.KeyChar == '\r')
			{
				e.Handled = true;
			}
		}

		private void tbx_kyoken_chipid_KeyPress(object sender, KeyPressEventArgs e)
		{
			if (e.KeyChar == '\r')
			{
				e.Handled = true;
			}
		}

		private void cbbx_dead_KeyPress(object sender, KeyPressEventArgs e)
		{
			if (e.KeyChar == '\r')
			{
				e.Handled = true;
			}
		}

		/// <summary>
		/// Shows the size warning while the name fails IsPetNameSizeOk and hides it once the name
		/// passes.
		/// </summary>
		private void tbx_petname_TextChanged(object sender, EventArgs e)
		{
			lbl_warn_petnamesize.Visible = !IsPetNameSizeOk();
		}

		/// <summary>
		/// Only the name-size rule is checked. Warning labels for failed rules are collected and
		/// blinked together, and false is returned when any rule fails.
		/// </summary>
		private bool CheckPetName()
		{
			bool result = true;
			List<Label> labels = new List<Label>();
			if (!IsPetNameSizeOk())
			{
				labels.Add(lbl_warn_petnamesize);
				result = false;
			}
			if (!result)
			{
				global::w.EtcFunction.Impl.BlinkLabels(labels.ToArray());
			}
			return result;
		}

		/// <summary>
		/// A disabled picture box gets a greyed copy of its image, drawn at the padding offset over
		/// the default painting. An enabled box keeps its default painting.
		/// </summary>
		private void pbx_word_Paint(object sender, PaintEventArgs e)
		{
			if (sender != null)
			{
				PictureBox pictureBox = (PictureBox)sender;
				if (!pictureBox.Enabled)
				{
					ControlPaint.DrawImageDisabled(e.Graphics, pictureBox.Image, pictureBox.Padding.Left, pictureBox.Padding.Top, Color.Transparent);
				}
			}
		}

		private void pbx_execl_Paint(object sender, PaintEventArgs e)
		{
			if (sender != null)
			{
				PictureBox pictureBox = (PictureBox)sender;
				if (!pictureBox.Enabled)
				{
					ControlPaint.DrawImageDisabled(e.Graphics, pictureBox.Image, pictureBox.Padding.Left, pictureBox.Padding.Top, Color.Transparent);
				}
			}
		}

		/// <summary>
		/// Hover swaps in a fully opaque copy of the Word icon, and leaving swaps in a copy at 0.85
		/// opacity. The old image is disposed before each swap so copies do not pile up. Null or
		/// disabled boxes are skipped, so the disabled Paint path keeps its image.
		/// </summary>
		private void pbx_word_MouseEnter(object sender, EventArgs e)
		{
			PictureBox pictureBox = (PictureBox)sender;
			if (pictureBox.Image != null && pictureBox.Enabled)
			{
				pictureBox.Image.Dispose();
				pictureBox.Image = (Image)global::w.EtcFunction.GetImageOpacityChanged(My.Resources.Resources.icon_word, 1f);
			}
		}

		private void pbx_word_MouseLeave(object sender, EventArgs e)
		{
			PictureBox pictureBox = (PictureBox)sender;
			if (pictureBox.Image != null && pictureBox.Enabled)
			{
				pictureBox.Image.Dispose();
				pictureBox.Image = (Image)global::w.EtcFunction.GetImageOpacityChanged(My.Resources.Resources.icon_word, 0.85f);
			}
		}

		private void pbx_execl_MouseEnter(object sender, EventArgs e)
		{
			PictureBox pictureBox = (PictureBox)sender;
			if (pictureBox.Image != null && pictureBox.Enabled)
			{
				pictureBox.Image.Dispose();
				pictureBox.Image = (Image)global::w.EtcFunction.GetImageOpacityChanged(My.Resources.Resources.icon_excel, 1f);
			}
		}

		private void pbx_execl_MouseLeave(object sender, EventArgs e)
		{
			PictureBox pictureBox = (PictureBox)sender;
			if (pictureBox.Image != null && pictureBox.Enabled)
			{
				pictureBox.Image.Dispose();
				pictureBox.Image = (Image)global::w.EtcFunction.GetImageOpacityChanged(My.Resources.Resources.icon_excel, 0.85f);
			}
		}

		/// <summary>
		/// An existing list is passed into the dialog for editing, and a new one starts empty. Only
		/// OK replaces m_taboo. An empty result clears it, and the label then goes blank.
		/// </summary>
		private void btn_taboo_regist_Click(object sender, EventArgs e)
		{
			DialogTaboo dialogTaboo;
			if (m_taboo != null && Operators.CompareString(m_taboo, "", TextCompare: false) != 0)
			{
				dialogTaboo = new DialogTaboo(m_taboo);
			}
			else
			{
				dialogTaboo = new DialogTaboo();
			}
			if (dialogTaboo.ShowDialog(this) == DialogResult.OK)
			{
				List<string> items = dialogTaboo.items;
				// Rebuilds m_taboo by putting a separator between items, with none before the
				// first. DispTaboo splits the stored text on tab characters, so this separator
				// must match that split for items to show one by one.
				m_taboo = "";
				for (int i = 0; i <= checked(items.Count - 1); i = checked(i + 1))
				{
					if (Operators.CompareString(m_taboo, "", TextCompare: false) != 0)
					{
						m_taboo += (string)global::g.kk.ypl();
					}
					m_taboo += items[i];
				}
				DispTaboo();
			}
		}

		/// <summary>
		/// The label is cleared first, so a null or empty m_taboo shows nothing.
		/// </summary>
		private void DispTaboo()
		{
			lbl_taboo.Text = "";
			if (m_taboo == null || Operators.CompareString(m_taboo, "", TextCompare: false) == 0)
			{
				return;
			}
			string[] items = m_taboo.Split('\t');
			if (items.Length > 0)
			{
				for (int i = 0; i <= checked(items.Length - 1); i = checked(i + 1))
				{
					if (i != 0)
					{
						lbl_taboo.Text += (string)global::g.kk.ypo();
					}
					// Shows the field after the first comma of each item; for example "3,Milk"
					// shows "Milk". Every item must contain at least one comma, or index 1 is out
					// of range.
					lbl_taboo.Text += items[i].Split(',')[1];
				}
			}
		}

		/// <summary>
		/// Uses the same empty-and-unfocused rule as ShowDropDownIfEmpty, but without the highlight
		/// colour or the cursor reset.
		/// </summary>
		private void cbbx_ins_corp_Enter(object sender, EventArgs e)
		{
			ComboBox comboBox = (ComboBox)sender;
			if (Operators.CompareString(comboBox.Text, "", TextCompare: false) == 0 && !comboBox.Focused)
			{
				comboBox.DroppedDown = true;
			}
		}

		private void cbbx_ins_plan_Enter(object sender, EventArgs e)
		{
			ComboBox comboBox = (ComboBox)sender;
			if (Operators.CompareString(comboBox.Text, "", TextCompare: false) == 0 && !comboBox.Focused)
			{
				comboBox.DroppedDown = true;
			}
		}

		/// <summary>
		/// Unlike the other date boxes, invalid text is kept and the caret moves to its end for
		/// correction. No earlier value is restored.
		/// </summary>
		private void tbx_userdef_date_Leave(object sender, EventArgs e)
		{
			TextBox textBox = (TextBox)sender;
			string text = textBox.Text;
			if (Operators.CompareString(textBox.Text, "", TextCompare: false) == 0)
			{
				return;
			}
			if (Information.IsDate(text))
			{
				textBox.Text = Conversions.ToDate(text).ToString((string)global::g.kk.ydn());
				return;
			}
			DialogDefault dialogDefault = new DialogDefault((string)global::g.kk.abmz() + DateAndTime.Today.ToString((string)global::g.kk.ydn()) + (string)global::g.kk.abnb() + DateAndTime.Today.ToString((string)global::g.kk.abgt()) + (string)global::g.kk.abnc(), (string)global::g.kk.yxp(), MessageBoxButtons.OK, SystemIcons.Information);
			dialogDefault.ShowDialog(this);
			textBox.Focus();
			textBox.SelectionStart = textBox.TextLength;
		}

		/// <summary>
		/// Invalid text is replaced with m_prev_ins_limitdate after the message.
		/// </summary>
		private void tbx_ins_limitdate_Leave(object sender, EventArgs e)
		{
			TextBox textBox = (TextBox)sender;
			string text = textBox.Text;
			if (Operators.CompareString(textBox.Text, "", TextCompare: false) == 0)
			{
				return;
			}
			if (Information.IsDate(text))
			{
				textBox.Text = Conversions.ToDate(text).ToString((string)global::g.kk.ydn());
				return;
			}
			DialogDefault dialogDefault = new DialogDefault((string)global::g.kk.abmz() + DateAndTime.Today.ToString((string)global::g.kk.ydn()) + (string)global::g.kk.abnb() + DateAndTime.Today.ToString((string)global::g.kk.abgt()) + (string)global::g.kk.abnc(), (string)global::g.kk.yxp(), MessageBoxButtons.OK, SystemIcons.Exclamation);
			dialogDefault.ShowDialog(this);
			textBox.Focus();
			textBox.Text = m_prev_ins_limitdate;
		}

		/// <summary>
		/// Digits, '/' and backspace pass through unchanged. Each of two key pairs becomes a single
		/// era letter, 'H' or 'R'. The letter is accepted only at the start of the text and only
		/// when the text does not already contain the pair's second key; otherwise the key is
		/// dropped. All other keys are rejected, and Enter is swallowed last.
		/// </summary>
		private void tbx_date_era_KeyPress(object sender, KeyPressEventArgs e)
		{
			if (e.KeyChar < '0' || e.KeyChar > '9')
			{
				if (e.KeyChar != '/' && e.KeyChar != '\b')
				{
					string key = Conversions.ToString(e.KeyChar);
					if (Operators.CompareString(key, (string)global::g.kk.yhh(), TextCompare: false) == 0 || Operators.CompareString(key, (string)global::g.kk.yew(), TextCompare: false) == 0)
					{
						TextBox textBox = (TextBox)sender;
						if (textBox.SelectionStart == 0 && !textBox.Text.Contains((string)global::g.kk.yew()))
						{
							e.KeyChar = 'H';
						}
						else
						{
							e.Handled = true;
						}
					}
					else if (Operators.CompareString(key, (string)global::g.kk.avmb(), TextCompare: false) == 0 || Operators.CompareString(key, (string)global::g.kk.yey(), TextCompare: false) == 0)
					{
						TextBox textBox2 = (TextBox)sender;
						if (textBox2.SelectionStart == 0 && !textBox2.Text.Contains((string)global::g.kk.yey()))
						{
							e.KeyChar = 'R';
						}
						else
						{
							e.Handled = true;
						}
					}
					else
					{
						e.Handled = true;
					}
				}
			}
			if (e.KeyChar == '\r')
			{
				e.Handled = true;
			}
		}

		/// <summary>
		/// Any background image is disposed and cleared on every paint, and the button's caption
		/// string is drawn over the default painting instead. The text is grey when the button is
		/// disabled and black otherwise.
		/// </summary>
		private void btn_today_Paint(object sender, PaintEventArgs e)
		{
			Button button = (Button)sender;
			if (button.BackgroundImage != null)
			{
				button.BackgroundImage.Dispose();
				button.BackgroundImage = null;
			}
			Brush brush;
			if (!button.Enabled)
			{
				brush = Brushes.DimGray;
			}
			else
			{
				brush = Brushes.Black;
			}
			float y;
			// When MDIParentStart.APPSIZE is not 1 the text starts 2 pixels down instead of 1. The
			// left offset stays at 2 either way.
			if (MDIParentStart.APPSIZE != 1f)
			{
				y = 2f;
			}
			else
			{
				y = 1f;
			}
			e.Graphics.DrawString((string)global::g.kk.zmx(), button.Font, brush, new PointF(2f, y));
		}

		/// <summary>
		/// Entering the box hides any earlier duplicate-id warning until the id is checked again.
		/// </summary>
		private void tbx_tcard_pet_id_Enter(object sender, EventArgs e)
		{
			lbl_tcard_warn_pet_id_dupe.Visible = false;
		}

		private void tbx_kyoken_features_KeyPress(object sender, KeyPressEventArgs e)
		{
			if (e.KeyChar == '\r')
			{
				e.Handled = true;
			}
		}

		private void tbx_userdef1_name_KeyPress(object sender, KeyPressEventArgs e)
		{
			if (e.KeyChar == '\r')
			{
				e.Handled = true;
			}
		}

		private void tbx_userdef2_name_KeyPress(object sender, KeyPressEventArgs e)
		{
			if (e.KeyChar == '\r')
			{
				e.Handled = true;
			}
		}

		/// <summary>
		/// Returns true only when EtcFunction.g accepts the id. Otherwise EtcFunction.xim(kind)
		/// chooses which of two messages to show. An exception returns false and shows a message
		/// with the exception text appended.
		/// </summary>
		private bool IsRegistrable(int id, int kind)
		{
			bool result = false;
			try
			{
				if (global::w.EtcFunction.g(id))
				{
					result = true;
				}
				else
				{
					result = false;
					if (global::w.EtcFunction.xim(kind))
					{
						MessageBox.Show((string)global::g.kk.akym(), "", MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
					}
					else
					{
						MessageBox.Show((string)global::g.kk.akyn(), "", MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
					}
				}
			}
			catch (Exception ex)
			{
				result = false;
				MessageBox.Show((string)global::g.kk.akyo() + ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
			}
			return result;
		}

		/// <summary>
		/// Saves the text on entry so the Leave handler can restore it when the input is rejected.
		/// </summary>
		private void tbx_microchip_embed_date_Enter(object sender, EventArgs e)
		{
			m_prev_embed_date = ((TextBox)sender).Text;
		}

		/// <summary>
		/// Sorts input by how many separators it has: a year alone, a year and month, or a full
		/// date. Each kind is accepted only for years 1950 to 2050. Empty text is left as is.
		/// </summary>
		private void tbx_microchip_embed_date_Leave(object sender, EventArgs e)
		{
			TextBox textBox = (TextBox)sender;
			if (Operators.CompareString(textBox.Text, "", TextCompare: false) == 0)
			{
				return;
			}
			string text = textBox.Text;
			bool isInvalid = false;
			string[] parts = Strings.Split(text, (string)global::g.kk.xpw(), -1, CompareMethod.Binary);
			// The number of separators is the number of parts minus one, so 0, 1 and 2 are the
			// only accepted shapes.
			switch (parts.Length - 1)
			{
				case 0:
					// Fewer than 10 characters keeps the number within int range before ToInteger.
					// For example "2051" passes this check, then fails the year range, shows the
					// range message, and restores the saved text.
					if (Versioned.IsNumeric(parts[0]) && parts[0].Length < 10)
					{
						int year = Conversions.ToInteger(parts[0]);
						if (year >= 1950 && year <= 2050)
						{
							textBox.Text = year.ToString((string)global::g.kk.aawc());
						}
						else
						{
							DialogDefault dialogDefault = new DialogDefault((string)global::g.kk.abmy(), (string)global::g.kk.yxp(), MessageBoxButtons.OK, SystemIcons.Information);
							dialogDefault.ShowDialog(this);
							textBox.Focus();
							// m_prev_embed_date, which the Enter handler sets, is restored here and
							// becomes the field's text.
							textBox.Text = m_prev_embed_date;
							if (Operators.CompareString(m_prev_embed_date, "", TextCompare: false) != 0)
							{
								textBox.SelectionStart = textBox.Text.Length;
							}
							return;
						}
					}
					else
					{
						isInvalid = true;
					}
					break;
				case 1:
				case 2:
					// The year range is checked before Information.IsDate, so an out-of-range year
					// gets the range message instead of the format message.
					if (Versioned.IsNumeric(parts[0]) && parts[0].Length < 10)
					{
						int year2 = Conversions.ToInteger(parts[0]);
						if (year2 >= 1950 && year2 <= 2050)
						{
							if (Information.IsDate(text))
							{
								// Two parts are rewritten in the year-month format, and three
								// parts in the full date format.
								if (parts.Length == 2)
								{
									textBox.Text = Conversions.ToDate(text).ToString((string)global::g.kk.abna());
								}
								else
								{
									textBox.Text = Conversions.ToDate(text).ToString((string)global::g.kk.ydn());
								}
							}
							else
							{
								isInvalid = true;
							}
						}
						else
						{
							DialogDefault dialogDefault2 = new DialogDefault((string)global::g.kk.abmy(), (string)global::g.kk.yxp(), MessageBoxButtons.OK, SystemIcons.Information);
							dialogDefault2.ShowDialog(this);
							textBox.Focus();
							textBox.Text = m_prev_embed_date;
							if (Operators.CompareString(m_prev_embed_date, "", TextCompare: false) != 0)
							{
								textBox.SelectionStart = textBox.Text.Length;
							}
							return;
						}
					}
					else
					{
						isInvalid = true;
					}
					break;
				default:
					isInvalid = true;
					break;
			}
			// Non-numeric years and unparseable dates end here. The message shows today's date in
			// four example formats, then the saved text is restored with the caret at its end.
			if (isInvalid)
			{
				string message = (string)global::g.kk.avlk() + DateAndTime.Today.ToString((string)global::g.kk.aldw()) + (string)global::g.kk.avll() + DateAndTime.Today.ToString((string)global::g.kk.abna()) + (string)global::g.kk.avll() + DateAndTime.Today.ToString((string)global::g.kk.ydn()) + (string)global::g.kk.avlm() + DateAndTime.Today.ToString((string)global::g.kk.abgt()) + (string)global::g.kk.abnc();
				MessageBox.Show(message, (string)global::g.kk.yxp(), MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
				textBox.Focus();
				textBox.Text = m_prev_embed_date;
				if (Operators.CompareString(m_prev_embed_date, "", TextCompare: false) != 0)
				{
					textBox.SelectionStart = textBox.Text.Length;
				}
			}
		}

		/// <summary>
		/// A double-click overwrites any text with today's date in the full date format, without
		/// validation.
		/// </summary>
		private void tbx_microchip_embed_date_DoubleClick(object sender, EventArgs e)
		{
			TextBox textBox = (TextBox)sender;
			textBox.Text = DateAndTime.Today.ToString((string)global::g.kk.ydn());
		}
	}
}
