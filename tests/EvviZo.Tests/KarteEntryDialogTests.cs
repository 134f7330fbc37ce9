using System;
using System.Collections.Generic;
using System.Data;
using System.Linq;
using System.Windows.Forms;
using EvviZo;
using Xunit;

namespace EvviZo.Tests.Jobs
{
	// The e-karte's entry dialogs, each opened as its karte button opens it behind the licence check,
	// given two entries and one mistake that its code checks, through its own controls.
	public class KarteEntryDialogTests
	{
		private static T Control<T>(object form, string name) where T : Control
		{
			return (T)Reflect.Get(form, name);
		}

		// A box's event as the user's key or focus raises it.
		private static KeyPressEventArgs Key(Control box, char key)
		{
			KeyPressEventArgs e = new KeyPressEventArgs(key);
			Reflect.Call(box, "OnKeyPress", e);
			return e;
		}

		private static void Leave(Control box)
		{
			Reflect.Call(box, "OnLeave", EventArgs.Empty);
		}

		private static void Enter(Control box)
		{
			Reflect.Call(box, "OnEnter", EventArgs.Empty);
		}

		private static void MouseClick(Control box)
		{
			Reflect.Call(box, "OnMouseClick", new MouseEventArgs(MouseButtons.Left, 1, 2, 2, 0));
		}

		private static List<string> Messages(IEnumerable<Form> seen)
		{
			return seen.Where(f => f.GetType().Name == "MessageBoxForm").Select(Reflect.MessageOf).ToList();
		}

		// Shows the dialog as its karte button does and works it once it is up; its message boxes are
		// answered yes (its confirmations go on, its notices just close), its other dialogs by answer.
		private static List<Form> ShowAnsweringYes(Form dialog, Action work, Action<Form> answer = null)
		{
			dialog.Shown += (s, e) => work();
			List<Form> seen = null;
			Reflect.Stops(() =>
			{
				using (ModalCloser closer = new ModalCloser())
				{
					closer.OnSeen = f => { if (f.GetType().Name == "MessageBoxForm") f.DialogResult = DialogResult.Yes; else if (answer != null) answer(f); };
					dialog.ShowDialog();
					seen = closer.Seen;
				}
			});
			return seen;
		}

		// The karte's delete button asks with the day shown; its yes goes back to the karte.
		[Fact]
		public void ConsultDeleteAsksAboutTheDayShown()
		{
			DialogConsultHistoryDelete confirm = new DialogConsultHistoryDelete("2027/02/10");
			string asked = null;
			List<Form> seen;
			Reflect.ShowDialogWorked(confirm, () =>
			{
				asked = Control<Label>(confirm, "lbl_msg").Text;
				Control<Button>(confirm, "btn_yes").PerformClick();
			}, out seen);

			Assert.StartsWith("2027/02/10 ", asked);
			Assert.Equal(DialogResult.Yes, confirm.DialogResult);
		}

		// A day typed in short is written out, a day that is none is undone, 今日 and OK hand
		// back today as the new day.
		[Fact]
		public void ImageDayChangeHandsBackTheNewDay()
		{
			DataTable images = new DataTable();
			images.Columns.Add("file_name");
			DialogConsultImg_DateChange dialog = new DialogConsultImg_DateChange(images.Rows.Add("a.jpg"));
			string written = null, undone = null;
			List<Form> seen;
			Reflect.ShowDialogWorked(dialog, () =>
			{
				TextBox day = Control<TextBox>(dialog, "tbx_consult_date_dest");
				day.Text = "2026/8/3";
				Leave(day);
				written = day.Text;
				Enter(day);
				day.Text = "2026/13/45";
				Leave(day);
				undone = day.Text;
				Control<Button>(dialog, "btn_today").PerformClick();
				Control<Button>(dialog, "btn_ok").PerformClick();
			}, out seen);

			Assert.Equal("2026/08/03", written);
			Assert.Equal("2026/08/03", undone);
			Assert.Equal(DateTime.Today.ToString("yyyy/MM/dd"), dialog.new_consult_date);
			Assert.True(dialog.is_changed);
		}

		// The PDF's comment is shown to be edited; Enter does not break the line; OK hands back the
		// comment written.
		[Fact]
		public void PdfCommentIsHandedBack()
		{
			DialogPdfAddEdit dialog = new DialogPdfAddEdit("術前検査");
			string shown = null;
			KeyPressEventArgs enter = null;
			List<Form> seen;
			Reflect.ShowDialogWorked(dialog, () =>
			{
				TextBox comment = Control<TextBox>(dialog, "tbx_comment");
				shown = comment.Text;
				comment.Text = "術後検査";
				enter = Key(comment, '\r');
				comment.Text = "術後検査 2回目";
				Control<Button>(dialog, "btn_ok").PerformClick();
			}, out seen);

			Assert.Equal("術前検査", shown);
			Assert.True(enter.Handled);
			Assert.Equal("術後検査 2回目", dialog._pdf_comment);
			Assert.Equal(DialogResult.OK, dialog.DialogResult);
		}

		// The comment's button boxes copy and paste it and undo the paste; last do stays shut with no
		// previous comment to be had; the add keeps what was written.
		[Fact]
		public void CommentBoxesCopyPasteAndUndo()
		{
			DialogConsultCommentAddEdit dialog = new DialogConsultCommentAddEdit("2026/08/01", 7);
			string pasted = null, undone = null;
			bool lastDo = true;
			dialog.Shown += (s, e) =>
			{
				TextBox comment = Control<TextBox>(dialog, "tbx_comment");
				comment.Text = "食欲あり";
				MouseClick(Control<TextBox>(dialog, "tbx_copy"));
				comment.SelectionStart = comment.TextLength;
				MouseClick(Control<TextBox>(dialog, "tbx_paste"));
				pasted = comment.Text;
				MouseClick(Control<TextBox>(dialog, "tbx_undo"));
				undone = comment.Text;
				lastDo = Control<TextBox>(dialog, "tbx_last_do").Enabled;
				comment.Text = "食欲あり、元気";
				Control<Button>(dialog, "btn_add").PerformClick();
			};
			using (ModalCloser closer = new ModalCloser())
			{
				closer.OnSeen = f => { if (f.GetType().Name == "MessageBoxForm") f.DialogResult = DialogResult.Yes; };
				dialog.ShowDialog();
			}

			Assert.Equal("食欲あり食欲あり", pasted);
			Assert.Equal("食欲あり", undone);
			Assert.False(lastDo);
			Assert.True(dialog.is_registered);
			Assert.Equal("食欲あり、元気", ((DataSet_ConsultCommet)Reflect.Get(dialog, "co_ds")).comment);
		}

		// The image's picture box: a double click asks the karte to show the file, the focus frames it,
		// a file that is no picture shows the error label.
		[Fact]
		public void ImageDataTellsItsParentAndShowsItsFile()
		{
			string file = System.IO.Path.GetTempFileName();
			System.IO.File.WriteAllText(file, "no picture");
			UserCtrlImageData data = new UserCtrlImageData { ImgFullFilename = file };
			int shows = 0;
			data.ShowMovie += (s, e) => shows++;
			Reflect.Call(data, "OnLoad", EventArgs.Empty);
			Reflect.Call(Control<PictureBox>(data, "pbx_img"), "OnMouseDoubleClick", new MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0));
			Reflect.Call(data, "OnEnter", EventArgs.Empty);
			float focused = Control<PanelEx>(data, "pnl_imgback").BorderWidth;
			Reflect.Call(data, "OnLeave", EventArgs.Empty);
			System.IO.File.Delete(file);

			Assert.Equal(1, shows);
			Assert.Equal(System.IO.Path.GetFileName(file), Control<Label>(data, "lbl_img_filename").Text);
			Assert.True(Control<Label>(data, "lbl_error").Visible);
			Assert.Equal(2f, focused);
			Assert.Equal(1f, Control<PanelEx>(data, "pnl_imgback").BorderWidth);
		}

		// The image pane: a right click chooses it and tells its host, a double click asks it to open
		// the item, the focus frames it.
		[Fact]
		public void ImagePaneTellsItsHost()
		{
			UserCtrlImagePane pane = new UserCtrlImagePane();
			List<string> told = new List<string>();
			pane.Select_Thumb += (s, e) => told.Add("select");
			pane.MouseRightClick_Thumb += (s, e) => told.Add("right");
			PictureBox picture = Control<PictureBox>(pane, "pbx_img");
			Reflect.Call(picture, "OnMouseDown", new MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0));
			Reflect.Call(pane, "OnEnter", EventArgs.Empty);
			float focused = Control<PanelEx>(pane, "pnl_imgback").BorderWidth;
			Reflect.Call(pane, "OnLeave", EventArgs.Empty);

			Assert.Equal(new[] { "select", "right" }, told);
			Assert.Equal(2f, focused);
			Assert.Equal(1f, Control<PanelEx>(pane, "pnl_imgback").BorderWidth);
		}

		// A medicine with its amount, unit and route goes into the plan (a letter in the amount is
		// refused); the last SOAP and the save read the SOAP table, whose connection is in w.ac.
		[Fact]
		public void SoapTakesAMedicineAndStopsAtTheSettings()
		{
			DialogEkarteSOAPAddEdit soap = new DialogEkarteSOAPAddEdit(7, 3);
			string plan = null;
			KeyPressEventArgs letter = null;
			List<Form> seen;
			Reflect.ShowDialogWorked(soap, () =>
			{
				TextBox amount = Control<TextBox>(soap, "tbx_medicine_amount1");
				letter = Key(amount, 'x');
				amount.Text = "2";
				Control<TextBox>(soap, "tbx_medicine_name").Text = "アモキシシリン";
				Control<RadioButton>(soap, "rbtn_unit_tablet").Checked = true;
				Control<RadioButton>(soap, "rbtn_admin_PO").Checked = true;
				Control<Button>(soap, "btn_medicine_add").PerformClick();
				plan = Control<TextBox>(soap, "tbx_plan").Text;
				Control<TextBox>(soap, "tbx_subjective").Text = "嘔吐 2回";
				Control<Button>(soap, "btn_last_do_all").PerformClick();
				Control<Button>(soap, "btn_add").PerformClick();
			}, out seen);

			Assert.True(letter.Handled);
			Assert.Equal("アモキシシリン 2錠 PO", plan);
			Assert.Equal(new[] { Reflect.WacStop, (string)global::g.kk.yqb() + Reflect.WacStop, Reflect.WacStop }, Messages(seen));
			Assert.False(soap.isEdited);
		}

		// The memo has its title; a phrase of the chief complaint's tab goes in at the memo's caret;
		// a medicine goes in and undo takes it back; the previous memo and OK, confirmed, read and
		// save the comments of w.ac.
		[Fact]
		public void MemoTakesAPhraseAndAMedicineAndSavesUpToTheSettings()
		{
			// The phrase masters as the master database gives them (its connection is in w.ac).
			DataTable categories = new DataTable();
			categories.Columns.Add("GRP_ID", typeof(int));
			categories.Columns.Add("CATEGORY_ID", typeof(int));
			categories.Columns.Add("CATEGORY_NAME");
			categories.Columns.Add("CATEGORY_SORT", typeof(int));
			categories.Rows.Add(10, 1, "一般状態", 1);
			categories.Rows.Add(20, 5, "消化器", 1);
			DataTable items = new DataTable();
			foreach (string column in new[] { "GRP_ID", "ITEM_CATEGORY_ID", "ITEM_ID", "ITEM_NO", "ITEM_SORT" })
				items.Columns.Add(column, typeof(int));
			items.Columns.Add("ITEM_TEXT");
			items.Columns.Add("ITEM_FLAG", typeof(bool));
			items.Rows.Add(10, 1, 100, 1, 1, "元気★あり", false);
			items.Rows.Add(10, 1, 101, 2, 2, "食欲なし", false);
			items.Rows.Add(20, 5, 102, 1, 1, "下痢", false);
			DialogEkarteMedicalMemo memo = new DialogEkarteMedicalMemo(7, 3, "2026/08/01");
			Reflect.Set(memo, "_dtMemoCategory", categories);
			Reflect.Set(memo, "_dtMemoItem", items);
			string title = null, phrased = null, added = null, undone = null;
			int listed = 0;
			List<Form> seen = ShowAnsweringYes(memo, () =>
			{
				title = memo.Text;
				TextBox box = Control<TextBox>(memo, "tbx_memo");
				box.Text = "経過観察 ";
				box.SelectionStart = box.TextLength;
				C1.Win.C1FlexGrid.C1FlexGrid phrases = Control<C1.Win.C1FlexGrid.C1FlexGrid>(memo, "c1fg_cc");
				Control<C1.Win.C1FlexGrid.C1FlexGrid>(memo, "c1fg_cc_category").Row = 1;
				listed = phrases.Rows.Count - phrases.Rows.Fixed;
				phrases.Row = 1;
				Reflect.Call(phrases, "OnDoubleClick", EventArgs.Empty);
				phrased = box.Text;
				box.Text = "経過観察 ";
				box.SelectionStart = box.TextLength;
				Control<TextBox>(memo, "tbx_medicine_name").Text = "ネオメドロール";
				Control<TextBox>(memo, "tbx_medicine_amount1").Text = "1";
				Control<RadioButton>(memo, "rbtn_unit_drop").Checked = true;
				Control<RadioButton>(memo, "rbtn_admin_eye").Checked = true;
				Control<Button>(memo, "btn_medicine_add").PerformClick();
				added = box.Text;
				Control<Button>(memo, "btn_undo").PerformClick();
				undone = box.Text;
				Control<Button>(memo, "btn_last_do").PerformClick();
				Control<Button>(memo, "btn_ok").PerformClick();
			});

			Assert.Equal("診療メモ", title);
			Assert.Equal(2, listed);
			Assert.Equal("経過観察 元気あり", phrased);
			Assert.Equal("経過観察 ネオメドロール 1滴 点眼", added);
			Assert.Equal("経過観察 ", undone);
			Assert.Equal(new[] { Reflect.WacStop, modMain.MESSAGE_EKARTE_24 + Reflect.WacStop, Reflect.WacStop, modMain.MESSAGE_EKARTE_18, modMain.MESSAGE_EKARTE_20 + Reflect.WacStop }, Messages(seen));
			Assert.NotEqual(DialogResult.OK, memo.DialogResult);
		}

		// The record of the day shown: 9:30 is written out, the add button asks the licence, which the
		// stand-in refuses, and nothing is saved; OK hands the karte OK, which reads the day again.
		[Fact]
		public void MedicalRecordWritesTheTimeAndAddsBehindTheLicence()
		{
			DialogEkarteMedicalRecord record = new DialogEkarteMedicalRecord(7, "2026/08/01");
			string day = null, time = null;
			DialogResult answer = DialogResult.None;
			List<Form> seen;
			Reflect.ShowDialogWorked(record, () =>
			{
				day = Control<Label>(record, "lbl_consult_date").Text;
				TextBox clock = Control<TextBox>(record, "c1tbx_time");
				clock.Text = "9:30";
				Leave(clock);
				time = clock.Text;
				Control<TextBox>(record, "tbx_text").Text = "体重測定";
				Control<TextBox>(record, "tbx_bw").Text = "4.2";
				Control<Button>(record, "btn_add").PerformClick();
				Control<Button>(record, "btn_ok").PerformClick();
				answer = record.DialogResult;
			}, out seen);

			Assert.Equal("2026/08/01", day);
			Assert.Equal("09:30", time);
			Assert.Equal((string)global::g.kk.bzin(), Messages(seen).Last());
			Assert.False(record._is_ok);
			Assert.Equal(DialogResult.OK, answer);
		}

		// The user's schema is chosen and drawn on (a rectangle in the red of the palette, a line taken
		// back, a text whose words the menu's text setting changes), and its add, confirmed, saves to
		// the schema table of w.ac.
		[Fact]
		public void SchemaIsDrawnOnAndSavedUpToTheSettings()
		{
			DataTable own = new DataTable();
			own.Columns.Add("schema_id", typeof(int));
			own.Columns.Add("image", typeof(byte[]));
			using (System.Drawing.Bitmap picture = new System.Drawing.Bitmap(100, 80))
			using (System.IO.MemoryStream png = new System.IO.MemoryStream())
			{
				System.Drawing.Graphics.FromImage(picture).Clear(System.Drawing.Color.White);
				picture.Save(png, System.Drawing.Imaging.ImageFormat.Png);
				own.Rows.Add(1, png.ToArray());
			}
			DialogEkarteSchemaAddEdit schema = new DialogEkarteSchemaAddEdit(3, 7, "2026/08/01");
			bool onDrawPage = false;
			int drawn = 0;
			string text = null;
			System.Drawing.Color edge = System.Drawing.Color.Empty;
			Queue<string> words = new Queue<string>(new[] { "腫瘤", "腫瘤 2cm" });
			List<Form> seen = ShowAnsweringYes(schema, () =>
			{
				// The user's schemas as the schema table gives them (its connection is in w.ac).
				Reflect.Set(schema, "__SchemaList_User", own);
				Control<Button>(schema, "btn_p1_category_user").PerformClick();
				Reflect.Call(Control<Panel>(schema, "pnl_p1_thumbnail").Controls[0], "OnClick", EventArgs.Empty);
				Control<Button>(schema, "btn_p1_next").PerformClick();
				onDrawPage = Control<TabControl>(schema, "TabControl1").SelectedTab == Reflect.Get(schema, "TabPage2");
				Newtone.ImageKit.Win.ImageKit kit = (Newtone.ImageKit.Win.ImageKit)Reflect.Get(schema, "ImageKit1");
				Reflect.Call(Control<PictureBox>(schema, "pbx_palette_red"), "OnClick", EventArgs.Empty);
				foreach (string button in new[] { "btn_anno_rect", "btn_anno_line" })
				{
					Control<Button>(schema, button).PerformClick();
					Reflect.Call(kit, "OnMouseDown", new MouseEventArgs(MouseButtons.Left, 1, 10, 10, 0));
					Reflect.Call(kit, "OnMouseMove", new MouseEventArgs(MouseButtons.Left, 0, 60, 40, 0));
					Reflect.Call(kit, "OnMouseUp", new MouseEventArgs(MouseButtons.Left, 1, 60, 40, 0));
				}
				Control<Button>(schema, "btn_undo_annotation").PerformClick();
				drawn = ((System.Collections.ICollection)Reflect.Get(schema, "__Shapes")).Count;
				edge = ((System.Drawing.Bitmap)kit.Image).GetPixel(10, 25);
				Control<Button>(schema, "btn_anno_text").PerformClick();
				Reflect.Call(kit, "OnMouseDown", new MouseEventArgs(MouseButtons.Left, 1, 20, 50, 0));
				Reflect.Call(kit, "OnMouseUp", new MouseEventArgs(MouseButtons.Left, 1, 20, 50, 0));
				((ToolStripMenuItem)Reflect.Get(schema, "context_item_textsetting")).PerformClick();
				object shapes = Reflect.Get(schema, "__Shapes");
				text = (string)Reflect.Get(((System.Collections.IList)shapes)[1], "Text");
				Control<Button>(schema, "btn_p2_add").PerformClick();
			}, f =>
			{
				// The schema's text dialog takes the words and OK.
				if (f is DialogEkarteSchemaTextEdit)
				{
					Control<RichTextBox>(f, "rtbx_edittext").Text = words.Dequeue();
					Control<Button>(f, "btn_ok").PerformClick();
				}
			});

			Assert.True(onDrawPage);
			Assert.Equal(1, drawn);
			Assert.Equal(System.Drawing.Color.Red.ToArgb(), edge.ToArgb());
			Assert.Equal("腫瘤 2cm", text);
			Assert.EndsWith(Reflect.WacStop, Messages(seen).Last());
		}
	}
}
