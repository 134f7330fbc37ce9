/*
 * Lays out the consult comment dialog and handles its input. Load shows the add or the edit button
 * according to m_mode. In edit mode it fills the controls from co_ds, and StoreInput writes them
 * back. The copy, paste, undo and last-do text boxes act as buttons on tbx_comment, and the caret
 * is hidden while the mouse moves or clicks on them.
 */
using System.Collections.Generic;
using System;
using System.Windows.Forms;
using System.ComponentModel;
using System.Data;
using System.Data.SqlClient;
using System.Runtime.InteropServices;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	public partial class DialogConsultCommentAddEdit
	{
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.Label1 = new System.Windows.Forms.Label();
			this.cbbx_subject = new System.Windows.Forms.ComboBox();
			this.cbx_op = new System.Windows.Forms.CheckBox();
			this.cbx_anesthesia = new System.Windows.Forms.CheckBox();
			this.Label2 = new System.Windows.Forms.Label();
			this.tbx_anamnesis = new System.Windows.Forms.TextBox();
			this.tbx_comment = new System.Windows.Forms.TextBox();
			this.cbx_update_lastvisit = new System.Windows.Forms.CheckBox();
			this.btn_add = new System.Windows.Forms.Button();
			this.btn_cancel = new System.Windows.Forms.Button();
			this.btn_edit = new System.Windows.Forms.Button();
			this.GroupBox1 = new System.Windows.Forms.GroupBox();
			this.tbx_copy = new System.Windows.Forms.TextBox();
			this.tbx_paste = new System.Windows.Forms.TextBox();
			this.tbx_undo = new System.Windows.Forms.TextBox();
			this.tbx_last_do = new System.Windows.Forms.TextBox();
			this.GroupBox1.SuspendLayout();
			this.SuspendLayout();
			//
			// Label1
			//
			this.Label1.Location = new System.Drawing.Point(12, 12);
			this.Label1.Name = "Label1";
			this.Label1.Size = new System.Drawing.Size(100, 20);
			//
			// cbbx_subject
			//
			this.cbbx_subject.Location = new System.Drawing.Point(118, 12);
			this.cbbx_subject.Name = "cbbx_subject";
			this.cbbx_subject.Size = new System.Drawing.Size(160, 23);
			this.cbbx_subject.TabIndex = 1;
			//
			// cbx_op
			//
			this.cbx_op.Location = new System.Drawing.Point(284, 12);
			this.cbx_op.Name = "cbx_op";
			this.cbx_op.Size = new System.Drawing.Size(120, 20);
			this.cbx_op.TabIndex = 2;
			this.cbx_op.UseVisualStyleBackColor = true;
			//
			// cbx_anesthesia
			//
			this.cbx_anesthesia.Location = new System.Drawing.Point(410, 12);
			this.cbx_anesthesia.Name = "cbx_anesthesia";
			this.cbx_anesthesia.Size = new System.Drawing.Size(120, 20);
			this.cbx_anesthesia.TabIndex = 3;
			this.cbx_anesthesia.UseVisualStyleBackColor = true;
			//
			// Label2
			//
			this.Label2.Location = new System.Drawing.Point(536, 12);
			this.Label2.Name = "Label2";
			this.Label2.Size = new System.Drawing.Size(100, 20);
			//
			// tbx_anamnesis
			//
			this.tbx_anamnesis.Location = new System.Drawing.Point(12, 41);
			this.tbx_anamnesis.Name = "tbx_anamnesis";
			this.tbx_anamnesis.Size = new System.Drawing.Size(160, 23);
			this.tbx_anamnesis.TabIndex = 5;
			//
			// tbx_comment
			//
			this.tbx_comment.Location = new System.Drawing.Point(178, 41);
			this.tbx_comment.Name = "tbx_comment";
			this.tbx_comment.Size = new System.Drawing.Size(160, 23);
			this.tbx_comment.TabIndex = 6;
			//
			// cbx_update_lastvisit
			//
			this.cbx_update_lastvisit.Location = new System.Drawing.Point(344, 41);
			this.cbx_update_lastvisit.Name = "cbx_update_lastvisit";
			this.cbx_update_lastvisit.Size = new System.Drawing.Size(120, 20);
			this.cbx_update_lastvisit.TabIndex = 7;
			this.cbx_update_lastvisit.UseVisualStyleBackColor = true;
			//
			// btn_add
			//
			this.btn_add.Location = new System.Drawing.Point(470, 41);
			this.btn_add.Name = "btn_add";
			this.btn_add.Size = new System.Drawing.Size(88, 28);
			this.btn_add.TabIndex = 8;
			this.btn_add.Text = "追加";
			this.btn_add.UseVisualStyleBackColor = true;
			//
			// btn_cancel
			//
			this.btn_cancel.Location = new System.Drawing.Point(564, 41);
			this.btn_cancel.Name = "btn_cancel";
			this.btn_cancel.Size = new System.Drawing.Size(88, 28);
			this.btn_cancel.TabIndex = 9;
			this.btn_cancel.Text = "キャンセル";
			this.btn_cancel.UseVisualStyleBackColor = true;
			//
			// btn_edit
			//
			this.btn_edit.Location = new System.Drawing.Point(658, 41);
			this.btn_edit.Name = "btn_edit";
			this.btn_edit.Size = new System.Drawing.Size(88, 28);
			this.btn_edit.TabIndex = 10;
			this.btn_edit.Text = "編集";
			this.btn_edit.UseVisualStyleBackColor = true;
			//
			// GroupBox1
			//
			this.GroupBox1.Location = new System.Drawing.Point(12, 75);
			this.GroupBox1.Name = "GroupBox1";
			this.GroupBox1.Size = new System.Drawing.Size(200, 120);
			this.GroupBox1.TabStop = false;
			//
			// tbx_copy
			//
			this.tbx_copy.Location = new System.Drawing.Point(218, 75);
			this.tbx_copy.Name = "tbx_copy";
			this.tbx_copy.Size = new System.Drawing.Size(160, 23);
			this.tbx_copy.TabIndex = 12;
			//
			// tbx_paste
			//
			this.tbx_paste.Location = new System.Drawing.Point(384, 75);
			this.tbx_paste.Name = "tbx_paste";
			this.tbx_paste.Size = new System.Drawing.Size(160, 23);
			this.tbx_paste.TabIndex = 13;
			//
			// tbx_undo
			//
			this.tbx_undo.Location = new System.Drawing.Point(550, 75);
			this.tbx_undo.Name = "tbx_undo";
			this.tbx_undo.Size = new System.Drawing.Size(160, 23);
			this.tbx_undo.TabIndex = 14;
			//
			// tbx_last_do
			//
			this.tbx_last_do.Location = new System.Drawing.Point(12, 201);
			this.tbx_last_do.Name = "tbx_last_do";
			this.tbx_last_do.Size = new System.Drawing.Size(160, 23);
			this.tbx_last_do.TabIndex = 15;
			//
			// DialogConsultCommentAddEdit
			//
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(820, 236);
			this.Controls.Add(this.tbx_last_do);
			this.Controls.Add(this.tbx_undo);
			this.Controls.Add(this.tbx_paste);
			this.Controls.Add(this.tbx_copy);
			this.Controls.Add(this.GroupBox1);
			this.Controls.Add(this.btn_edit);
			this.Controls.Add(this.btn_cancel);
			this.Controls.Add(this.btn_add);
			this.Controls.Add(this.cbx_update_lastvisit);
			this.Controls.Add(this.tbx_comment);
			this.Controls.Add(this.tbx_anamnesis);
			this.Controls.Add(this.Label2);
			this.Controls.Add(this.cbx_anesthesia);
			this.Controls.Add(this.cbx_op);
			this.Controls.Add(this.cbbx_subject);
			this.Controls.Add(this.Label1);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
			this.Name = "DialogConsultCommentAddEdit";
			this.GroupBox1.ResumeLayout(false);
			this.ResumeLayout(false);
		}

		// Enter goes on to the next entry, as in the other entry dialogs.
		private void tbx_anamnesis_KeyPress(object sender, KeyPressEventArgs e)
		{
			// The Enter key is swallowed and the text from MainModule.Common.GetSendKeyText is
			// sent as keystrokes in its place.
			if (e.KeyChar == '\r')
			{
				e.Handled = true;
				SendKeys.Send(MainModule.Common.GetSendKeyText());
			}
		}

		// The boxes copy, paste, undo and last do work as buttons on the comment: the selected text
		// (else all of it) is copied.
		private void tbx_copy_MouseClick(object sender, MouseEventArgs e)
		{
			string text = tbx_comment.SelectionLength > 0 ? tbx_comment.SelectedText : tbx_comment.Text;
			// Clipboard.SetText rejects an empty string, so an empty comment copies nothing and
			// leaves the clipboard as it was.
			if (Operators.CompareString(text, "", false) != 0)
			{
				Clipboard.SetText(text);
			}
		}

		// The button boxes show no caret while the mouse is on them.
		private void tbx_MouseMove(object sender, MouseEventArgs e)
		{
			HideCaret(((TextBox)sender).Handle);
		}

		private void tbx_MouseUp(object sender, MouseEventArgs e)
		{
			HideCaret(((TextBox)sender).Handle);
		}

		private void tbx_MouseDown(object sender, MouseEventArgs e)
		{
			HideCaret(((TextBox)sender).Handle);
		}

		// The copied text goes into the comment at its caret.
		private void tbx_paste_MouseClick(object sender, MouseEventArgs e)
		{
			if (Clipboard.ContainsText())
			{
				// Any selected comment text is replaced by the pasted text. With no selection, the
				// text is inserted at the caret.
				tbx_comment.Focus();
				tbx_comment.SelectedText = Clipboard.GetText();
			}
		}

		private void tbx_undo_MouseClick(object sender, MouseEventArgs e)
		{
			tbx_comment.Focus();
			// TextBox.Undo reverses the box's last edit, including a paste or last-do insert made
			// through these boxes.
			tbx_comment.Undo();
		}

		// The pet's previous comment (UpdateLastDoButton) goes into the comment at its caret.
		private void tbx_last_do_MouseClick(object sender, MouseEventArgs e)
		{
			// This does nothing while the box is disabled or while there is no previous comment to
			// insert.
			if (!tbx_last_do.Enabled || Operators.CompareString(m_last_comment, "", false) == 0)
			{
				return;
			}
			tbx_comment.Focus();
			tbx_comment.SelectedText = m_last_comment;
		}

		private void DialogConsultCommentAddEdit_Load(object sender, EventArgs e)
		{
			btn_add.Visible = m_mode == MODE_ADD;
			btn_edit.Visible = m_mode == MODE_EDIT;
			// Called in both modes, before any edit values are loaded.
			UpdateLastDoButton();
			if (m_mode == MODE_EDIT)
			{
				// A stored index outside the list, such as the -1 that StoreInput saves for typed
				// free text, falls back to writing the stored subject text into the combo.
				if (co_ds.subject_idx >= 0 && co_ds.subject_idx < cbbx_subject.Items.Count)
				{
					cbbx_subject.SelectedIndex = co_ds.subject_idx;
				}
				else
				{
					cbbx_subject.Text = co_ds.subject;
				}
				cbx_op.Checked = co_ds.is_op;
				cbx_anesthesia.Checked = co_ds.is_anesthesia;
				tbx_anamnesis.Text = co_ds.anamnesis;
				tbx_comment.Text = co_ds.comment;
				cbx_update_lastvisit.Checked = co_ds.is_update_lastvisit;
			}
		}

		private void cbbx_subject_KeyPress(object sender, KeyPressEventArgs e)
		{
			if (e.KeyChar == '\r')
			{
				e.Handled = true;
				SendKeys.Send(MainModule.Common.GetSendKeyText());
			}
		}

		/// <summary>
		/// Copies the entries into co_ds, which the karte writes from.
		/// </summary>
		private void StoreInput()
		{
			// The date comes from the field set for the dialog, not from any control.
			co_ds.comment_date = m_comment_date;
			// Both the index and the text are kept, so Load can restore either a list choice or
			// typed text.
			co_ds.subject_idx = cbbx_subject.SelectedIndex;
			co_ds.subject = cbbx_subject.Text;
			co_ds.is_op = cbx_op.Checked;
			co_ds.is_anesthesia = cbx_anesthesia.Checked;
			co_ds.anamnesis = tbx_anamnesis.Text;
			co_ds.comment = tbx_comment.Text;
			co_ds.is_update_lastvisit = cbx_update_lastvisit.Checked;
		}
	}
}
