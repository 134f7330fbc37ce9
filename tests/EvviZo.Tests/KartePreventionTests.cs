using System;
using System.Collections.Generic;
using System.Linq;
using System.Windows.Forms;
using EvviZo;
using Xunit;

namespace EvviZo.Tests.Jobs
{
	// The e-karte's prevention kinds (vaccine, filaria, flea, rabies), its exams and the certificates,
	// opened as the program opens the karte of a pet. A new entry makes sure the chosen day has its
	// consult, whose connection comes from w.ac (blocked): the karte shows that stop as its own
	// message and opens no entry dialog.
	public class KartePreventionTests
	{
		private static FormConsultHistory OpenKarte()
		{
			MDIParentStart main = Reflect.ShowScreen(Reflect.Mode("MODE_CONSULTHISTORY"));
			FormConsultHistory karte = main.childFormConsultHistory;
			object pet = Activator.CreateInstance(typeof(MDIParentStart).Assembly.GetType("w.PetRecord"), true);
			Reflect.Set(pet, "w", 7);
			Reflect.Set(karte, "CurrentKarte", pet);
			return karte;
		}

		// Presses the button as its MouseClick raises it and returns the pop-up it opens.
		private static T Press<T>(FormConsultHistory karte, string handler, string button) where T : Form
		{
			Control control = (Control)Reflect.Get(karte, button);
			return Opened<T>(() => Reflect.Call(karte, handler, control, new MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)));
		}

		private static T Opened<T>(Action action) where T : Form
		{
			List<Form> before = Application.OpenForms.Cast<Form>().ToList();
			action();
			return Application.OpenForms.OfType<T>().Single(f => !before.Contains(f));
		}

		// The day picked on the calendar, then its OK, which closes it.
		private static void PickDay(FormSelectConsultDay calendar, string day)
		{
			Reflect.Set(Reflect.Get(calendar, "pkscal"), "SelectedDay", day);
			Reflect.Click(calendar, "btn_ok_Click");
		}

		// Runs the user's step; returns the message boxes' texts.
		private static List<string> Run(Action step)
		{
			using (ModalCloser closer = new ModalCloser())
			{
				step();
				return closer.Seen.Select(f => Convert.ToString(Reflect.Get(f, "msgbox_text"))).ToList();
			}
		}

		// 新規 → 今日: today goes to the consult check.
		[Fact]
		public void VaccineNewForTodayStopsAtTheConsultDay()
		{
			FormConsultHistory karte = OpenKarte();
			DropDownSelectDataNonePvnt choice = Press<DropDownSelectDataNonePvnt>(karte, "vaNewDropDownButton_MouseClick", "vaNewDropDownButton");
			List<string> messages = Run(() =>
			{
				Reflect.Click(choice, "lbl_today_Click");
				choice.Close();
			});

			Assert.True(choice.is_today);
			Assert.Equal(new[] { Reflect.WacStop }, messages);
		}

		// 新規 → 日付指定: the calendar opens, and the picked day goes to the consult check.
		[Fact]
		public void FilariaNewOnAChosenDayStopsAtTheConsultDay()
		{
			FormConsultHistory karte = OpenKarte();
			DropDownSelectDataNonePvnt choice = Press<DropDownSelectDataNonePvnt>(karte, "fiDropDownButton_MouseClick", "fiDropDownButton");
			Reflect.Click(choice, "lbl_setday_Click");
			FormSelectConsultDay calendar = Opened<FormSelectConsultDay>(choice.Close);

			Assert.Equal(new[] { Reflect.WacStop }, Run(() => PickDay(calendar, "2027/02/10")));
		}

		[Fact]
		public void FleaNewOnAChosenDayStopsAtTheConsultDay()
		{
			FormConsultHistory karte = OpenKarte();
			FormSelectConsultDay calendar = Press<FormSelectConsultDay>(karte, "nomiDropDownButton_MouseClick", "nomiDropDownButton");

			Assert.Equal(new[] { Reflect.WacStop }, Run(() => PickDay(calendar, "2027/02/10")));
		}

		// The rabies entry first looks whether the day's consult lists a rabies record; that look-up
		// tells its stop as its own message, then the consult check does.
		[Fact]
		public void RabiesNewOnAChosenDayStopsAtTheDaysRecord()
		{
			FormConsultHistory karte = OpenKarte();
			FormSelectConsultDay calendar = Press<FormSelectConsultDay>(karte, "kyDropDownButton_MouseClick", "kyDropDownButton");

			Assert.Equal(new[] { Reflect.WacStop, Reflect.WacStop }, Run(() => PickDay(calendar, "2027/02/10")));
		}

		// A new exam's calendar carries the exam's key to the exam dialogs' opener.
		[Theory]
		[InlineData("fkNewDropDownButton_MouseClick", "fkNewDropDownButton", "fila_exam")]
		[InlineData("nkNewDropDownButton_MouseClick", "nkNewDropDownButton", "neko_exam")]
		[InlineData("nyNewDropDownButton_MouseClick", "nyNewDropDownButton", "nyo_exam")]
		[InlineData("bkNewDropDownButton_MouseClick", "bkNewDropDownButton", "ben_exam")]
		public void ExamNewOnAChosenDayStopsAtTheConsultDay(string handler, string button, string exam)
		{
			FormConsultHistory karte = OpenKarte();
			FormSelectConsultDay calendar = Press<FormSelectConsultDay>(karte, handler, button);

			Assert.Equal(exam, calendar.Tag);
			Assert.Equal(new[] { Reflect.WacStop }, Run(() => PickDay(calendar, "2027/02/10")));
		}

		// The e-karte's add lists: the chosen kind goes to the consult day the karte shows, whose consult
		// tells its stop as its own message. Flea and the cat exam first look for the day's record, which
		// tells its own message before.
		[Theory]
		[InlineData("ekarteYobouAddDropDownButton_Click", "ekarteYobouComboBox", 0, 1)]
		[InlineData("ekarteYobouAddDropDownButton_Click", "ekarteYobouComboBox", 2, 2)]
		[InlineData("ekarteKensaAddDropDownButton_Click", "ekarteKensaComboBox", 0, 1)]
		[InlineData("ekarteKensaAddDropDownButton_Click", "ekarteKensaComboBox", 2, 2)]
		public void EkarteAddStopsAtTheShownDay(string add, string list, int kind, int messages)
		{
			FormConsultHistory karte = OpenKarte();
			((Label)Reflect.Get(karte, "ekarteConsultDateLabel")).Text = "2027/02/10";
			ComboBox kinds = (ComboBox)Reflect.Get(karte, list);
			Reflect.Click(karte, add);
			kinds.SelectedIndex = kind;
			kinds.DroppedDown = false;

			Assert.Equal(Enumerable.Repeat(Reflect.WacStop, messages), Run(() => Reflect.Click(karte, list + "_SelectionChangeCommitted")));
		}

		// Each certificate print asks for the licence first; refused, no print setting opens.
		[Theory]
		[InlineData("kyPrintButton_Click", "kyPrintButton")]
		[InlineData("nomiPrintButton_Click", "nomiPrintButton")]
		[InlineData("fkPrintButton_Click", "fkPrintButton")]
		[InlineData("nkPrintButton_Click", "nkPrintButton")]
		[InlineData("benExamButton_Click", "benExamButton")]
		public void CertificatePrintIsRefusedWithoutLicence(string handler, string button)
		{
			FormConsultHistory karte = OpenKarte();
			Control print = (Control)Reflect.Get(karte, button);
			print.Tag = 3;
			using (ModalCloser closer = new ModalCloser())
			{
				Reflect.Call(karte, handler, print, EventArgs.Empty);

				Assert.Single(closer.Seen);
				Assert.DoesNotContain(closer.Seen, f => f is FormPrintSettingCertificate || f is DialogPrintSettingCertiNyoBen);
			}
		}

		// Delete removes the selected record of the kind; the item's table comes from w.ac.
		[Theory]
		[InlineData("kyDelButton_Click", "kyDelButton")]
		[InlineData("nomiDelButton_Click", "nomiDelButton")]
		[InlineData("fkDelButton_Click", "fkDelButton")]
		[InlineData("nkDelButton_Click", "nkDelButton")]
		[InlineData("nyDelButton_Click", "nyDelButton")]
		[InlineData("bkDelButton_Click", "bkDelButton")]
		public void DeleteStopsAtTheItemTable(string handler, string button)
		{
			FormConsultHistory karte = OpenKarte();
			Control delete = (Control)Reflect.Get(karte, button);
			delete.Tag = 3;
			Exception stop = Assert.ThrowsAny<Exception>(() => Reflect.Call(karte, handler, delete, EventArgs.Empty));

			Assert.IsType<TypeInitializationException>(stop.InnerException);
		}
	
		// 項目別検査 entered on the day the karte offers: the entry's answer (registered, its day) reaches the
		// karte as the dialog closes, and the karte saves it on the day's consult, whose connection is in w.ac,
		// then releases the dialog.
		[Fact]
		public void BloodExamEnteredIsSavedOnItsDay()
		{
			FormConsultHistory karte = OpenKarte();
			DialogKensaAddEdit dialog = new DialogKensaAddEdit("2027/02/10", karte.CurrentKarte);
			dialog.is_registered = true;
			dialog.kensadata.kensa_date = "2027/02/10";

			Assert.Equal(new[] { Reflect.WacStop }, Run(() => karte.frm_kensa_addedit_FormClosing(dialog, new FormClosingEventArgs(CloseReason.UserClosing, false))));
			Assert.True(dialog.IsDisposed);
		}

		// 項目別検査 added in the dialog the karte opens, its closing joined as the karte joins it: the karte takes
		// the entry (up to the day's consult, in w.ac) and ShowDialog returns to the karte's lines after it.
		[Fact]
		public void BloodExamAddedReturnsToTheKarte()
		{
			FormConsultHistory karte = OpenKarte();
			DialogKensaAddEdit dialog = new DialogKensaAddEdit("2027/02/10", karte.CurrentKarte);
			dialog.FormClosing += karte.frm_kensa_addedit_FormClosing;
			List<Exception> stops = Reflect.ShowDialogWorked(dialog, dialog.btn_add.PerformClick, out List<Form> seen);

			Assert.Empty(stops);
			Assert.True(dialog.is_registered);
		}

		// The rabies entry of a chosen day, cancelled: the karte's closing finds nothing saved and shows no error.
		[Fact]
		public void RabiesEntryCancelledSavesNothing()
		{
			FormConsultHistory karte = OpenKarte();
			DialogKyokenAddEdit dialog = (DialogKyokenAddEdit)Activator.CreateInstance(typeof(DialogKyokenAddEdit), Reflect.Any, null, new object[] { 7, "2027/02/10" }, null);
			dialog.FormClosing += (FormClosingEventHandler)Delegate.CreateDelegate(typeof(FormClosingEventHandler), karte, "KyokenAddEdit_FormClosing");
			List<Exception> stops = Reflect.ShowDialogWorked(dialog, () => ((Button)Reflect.Get(dialog, "btn_cancel")).PerformClick(), out List<Form> seen);

			Assert.Empty(stops);
			Assert.DoesNotContain(seen, f => f.GetType().Name == "MessageBoxForm");
			Assert.False(dialog.RecordSaved);
		}

		// A flea record entered on a chosen day goes back to the karte, which saves it on the day's consult
		// (up to its connection, in w.ac); a record without its medicine stays in the dialog.
		[Fact]
		public void FleaEnteredIsSavedOnItsDay()
		{
			FormConsultHistory karte = OpenKarte();
			DialogNomiAddEdit dialog = new DialogNomiAddEdit(karte.CurrentKarte, "2027/02/10", false);
			dialog.FormClosing += (s, e) => Reflect.Call(karte, "FormClosed_selectedDayNomi", s, e);
			bool keptWithoutMedicine = false;
			List<Exception> stops = Reflect.ShowDialogWorked(dialog, () =>
			{
				dialog.btn_add.PerformClick();
				keptWithoutMedicine = dialog.Visible;
				dialog.cbbx_medicine_name.Text = "フロントライン";
				dialog.btn_add.PerformClick();
			}, out List<Form> seen);

			Assert.Empty(stops);
			Assert.True(keptWithoutMedicine);
			Assert.Equal(new[] { Reflect.WacStop }, seen.Where(f => f.GetType().Name == "MessageBoxForm").Select(Reflect.MessageOf));
		}

		// The links of a vaccine's and a filaria record's heading on the karte's page (certificate
		// setting, consult certificate, memo) ask for the licence first; refused, no dialog of theirs
		// opens.
		[Theory]
		[InlineData("CertificateLink", "VacKind")]
		[InlineData("EditLink", "VacKind")]
		[InlineData("CertificateLink", "FilaKind")]
		[InlineData("DeleteLink", "FilaKind")]
		public void VaccineAndFilariaLinksAskForTheLicence(string link, string kind)
		{
			FormConsultHistory karte = OpenKarte();
			Assert.Equal(new[] { "MessageBoxForm" }, KarteRecordTests.ClickLink(karte, link, kind, 3).Select(f => f.GetType().Name));
		}
	}
}
