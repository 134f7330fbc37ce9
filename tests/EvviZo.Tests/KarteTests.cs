using System;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using EvviZo;
using Xunit;

namespace EvviZo.Tests.Jobs
{
	// The e-karte's own jobs: close, and the SOAP, treatment, schema and memo entries. Their buttons
	// ask for the licence first, which the stand-in refuses; the entry tests start behind that check,
	// with the dialog each button opens.
	public class KarteTests
	{
		private static FormConsultHistory OpenKarte(out MDIParentStart main)
		{
			main = Reflect.ShowScreen(Reflect.Mode("MODE_CONSULTHISTORY"));
			return main.childFormConsultHistory;
		}

		[Fact]
		public void CloseGoesBackToTheCustomerScreen()
		{
			MDIParentStart main;
			FormConsultHistory karte = OpenKarte(out main);
			Exception stop = Record.Exception(() => Reflect.Click(karte, "BtnConsultHistoryClose_Click"));

			Assert.Equal(MDIParentStart.MODE_CUSTINFO, main.mode);
			// The customer screen reads the settings class (w.ac) as it is made, unless it is up.
			Assert.True(stop == null ? main.mode_prev == MDIParentStart.MODE_CUSTINFO : stop.InnerException is TypeInitializationException);
		}

		[Theory]
		[InlineData("ekarteSoapAddButton_Click")]
		[InlineData("ekarteTreatAddButton_Click")]
		[InlineData("ekarteSchemaAddButton_Click")]
		[InlineData("ekarteMemoAddButton_Click")]
		public void EntryButtonsAskForTheLicence(string handler)
		{
			MDIParentStart main;
			FormConsultHistory karte = OpenKarte(out main);
			using (ModalCloser closer = new ModalCloser())
			{
				Reflect.Click(karte, handler);
				Assert.Equal(new[] { "MessageBoxForm" }, closer.Seen.Select(f => f.GetType().Name));
			}
		}

		[Fact]
		public void SoapEntryTellsWhenItCannotBeSaved()
		{
			DialogEkarteSOAPAddEdit soap = new DialogEkarteSOAPAddEdit(3, 7);
			List<Exception> stops = Reflect.ShowDialogWorked(soap, () =>
			{
				((TextBox)Reflect.Get(soap, "tbx_subjective")).Text = "食欲がない";
				((TextBox)Reflect.Get(soap, "tbx_bw")).Text = "4.2";
				((Button)Reflect.Get(soap, "btn_add")).PerformClick();
			}, out List<Form> seen);

			// Its phrases and medicines are read from the settings class (w.ac) as it loads: the medicines
			// tell that stop, and their efficacy list, sorted by a hidden column name, stops the load. The SOAP
			// table and connection are in w.ac too: the entry shows that stop and is not saved.
			Assert.Equal(new[] { Reflect.WacStop, Reflect.WacStop }, seen.Where(f => f.GetType().Name == "MessageBoxForm").Select(Reflect.MessageOf));
			Assert.IsType<IndexOutOfRangeException>(Assert.Single(stops));
			Assert.NotEqual(DialogResult.OK, soap.DialogResult);
			Assert.False(soap.isEdited);
		}

		[Fact]
		public void TreatmentEntryStopsAtTheSettings()
		{
			// The dialog takes its row colours from the settings class (w.ac) as it is made.
			Type karteType = typeof(MDIParentStart).Assembly.GetType("w.PetRecord");
			ConstructorInfo make = typeof(DialogEkarteTreatAndPs).GetConstructor(Reflect.Any, null, new[] { typeof(int), typeof(string), typeof(MDIParentStart).Assembly.GetType("w.CustomerRecord"), karteType, typeof(int) }, null);
			Exception stop = Assert.ThrowsAny<Exception>(() => make.Invoke(new object[] { -1, "2026/08/01", null, Activator.CreateInstance(karteType, true), 0 }));
			Assert.IsType<TypeInitializationException>(stop.InnerException);
		}

		[Fact]
		public void SchemaEntryAddsNothingWithoutItsSchemas()
		{
			MDIParentStart main;
			FormConsultHistory karte = OpenKarte(out main);
			MethodInfo open = typeof(FormConsultHistory).GetMethod("AddSchema", Reflect.Any, null, new[] { typeof(int), typeof(int), typeof(string) }, null);
			bool added;
			using (ModalCloser closer = new ModalCloser())
			{
				added = (bool)open.Invoke(karte, new object[] { 7, 3, "2026/08/01" });
				// The pet's schemas are read from the settings class (w.ac) as the dialog loads; it tells that stop.
				Assert.Contains(closer.Seen, f => f is DialogEkarteSchemaAddEdit);
				Assert.Contains(closer.Seen, f => f.GetType().Name == "MessageBoxForm");
			}
			Assert.False(added);
		}

		// The web page's copy to the publishing folder, where a file of its name is already: the dialog shows the
		// message, the file and its size and date, and takes another name for it.
		[Fact]
		public void OverWriteTakesAnotherName()
		{
			string folder = System.IO.Path.Combine(System.IO.Path.GetTempPath(), Guid.NewGuid().ToString("N"));
			string page = System.IO.Path.Combine(folder, "karte", "page.html");
			System.IO.Directory.CreateDirectory(System.IO.Path.GetDirectoryName(page));
			System.IO.File.WriteAllText(page, "new");
			System.IO.File.WriteAllText(System.IO.Path.Combine(folder, "page.html"), "old");
			DialogOverWrite dialog = new DialogOverWrite(page, folder);
			List<Form> seen;
			string[] shown = null;
			Reflect.ShowDialogWorked(dialog, () =>
			{
				// Each on the dialog, inside its container.
				shown = new[] { "lbl_msg", "lbl_filename", "Panel1", "Panel2", "tbx_new_filename", "btn_alias_save", "btn_cancel" }.Where(name =>
				{
					Control c = (Control)Reflect.Get(dialog, name);
					return c.FindForm() == dialog && c.Parent.RectangleToScreen(c.Parent.ClientRectangle).Contains(c.RectangleToScreen(c.ClientRectangle));
				}).ToArray();
				Reflect.Press(Reflect.Get(dialog, "btn_alias_input"));
				((TextBox)Reflect.Get(dialog, "tbx_new_filename")).Text = "page2";
				Reflect.Press(Reflect.Get(dialog, "btn_alias_save"));
			}, out seen);

			System.IO.Directory.Delete(folder, true);
			Assert.Equal(new[] { "lbl_msg", "lbl_filename", "Panel1", "Panel2", "tbx_new_filename", "btn_alias_save", "btn_cancel" }, shown);
			Assert.StartsWith("ファイル名： page.html", ((Label)Reflect.Get(dialog, "lbl_msg")).Text);
			Assert.Equal("page2.html", dialog.NewFileName);
		}

		[Fact]
		public void MemoEntryAsksBeforeSaving()
		{
			DialogEkarteMedicalMemo memo = new DialogEkarteMedicalMemo(3, 7, "2026/08/01");
			Exception saveStop = null;
			List<Form> seen;
			List<Exception> loadStops = Reflect.ShowDialogWorked(memo, () =>
			{
				((TextBox)Reflect.Get(memo, "tbx_memo")).Text = "経過観察";
				saveStop = Record.Exception(() => ((Button)Reflect.Get(memo, "btn_ok")).PerformClick());
			}, out seen);

			// The template's query stops as it loads; OK asks its confirmation, and unanswered it saves nothing.
			Assert.Single(loadStops);
			Assert.Null(saveStop);
			Assert.Contains(seen, f => f.GetType().Name == "MessageBoxForm" && f.Text == "確認");
			Assert.NotEqual(DialogResult.OK, memo.DialogResult);
		}

		// The day alone, the day with the consults before it and the re-check read the day's karte,
		// whose connection is in w.ac: the karte tells that stop as its own message.
		[Theory]
		[InlineData("dispOneRadio")]
		[InlineData("dispHistoryRadio")]
		[InlineData("BRecheck")]
		public void ShowingTheDayStopsAtItsConnection(string control)
		{
			FormConsultHistory karte = Reflect.OpenPetKarte();
			List<Form> seen = Reflect.PressSeen(karte, control);

			Assert.Equal(new[] { Reflect.WacStop }, seen.Select(Reflect.MessageOf));
			Assert.Equal("2027/02/10", ((Label)Reflect.Get(karte, "ekarteConsultDateLabel")).Text);
		}

		// The viewer starts the linked viewer program for the pet when it is installed; its path is
		// hidden text, so nothing starts and the karte stays as it was.
		[Fact]
		public void ViewerStartsNothingWithoutItsProgram()
		{
			FormConsultHistory karte = Reflect.OpenPetKarte();
			Assert.Empty(Reflect.PressSeen(karte, "ekarteViewerButton"));
			Assert.Equal(Cursors.Default, karte.Cursor);
		}

		// Comment, consult delete, ward detail and delete, the record check and the allergy (in the
		// basic information) each ask for the licence first; refused, no dialog of theirs opens.
		[Theory]
		[InlineData("HistoryButton9")]
		[InlineData("BDelete")]
		[InlineData("btnDetailByoto")]
		[InlineData("ButtonKirokuKakunin")]
		[InlineData("btnAairy")]
		public void KarteButtonsAskForTheLicence(string control)
		{
			FormConsultHistory karte = Reflect.OpenPetKarte();
			List<Form> seen = Reflect.PressSeen(karte, control);

			Assert.Equal(new[] { "MessageBoxForm" }, seen.Select(f => f.GetType().Name));
		}

		// The ward list reads the pet's hospitalizations, whose table is in w.ac.
		[Fact]
		public void WardReloadStopsAtTheHospitalizations()
		{
			FormConsultHistory karte = Reflect.OpenPetKarte();
			Assert.Equal(new[] { Reflect.WacStop }, Reflect.PressSeen(karte, "btnReloadByoto").Select(Reflect.MessageOf));
		}

		[Fact]
		public void LastDayClearEmptiesTheLastDayCheck()
		{
			FormConsultHistory karte = Reflect.OpenPetKarte();
			((TextBox)Reflect.Get(karte, "FromLastDays")).Text = "3";
			((TextBox)Reflect.Get(karte, "LastTreatmentType")).Text = "注射";
			Reflect.Press(Reflect.Get(karte, "BLastDayCheckClear"));

			Assert.Equal("", ((TextBox)Reflect.Get(karte, "FromLastDays")).Text);
			Assert.Equal("", ((TextBox)Reflect.Get(karte, "LastTreatmentType")).Text);
		}

		// Enter in the keyword box opens the filter as its button does.
		[Fact]
		public void KeywordEnterOpensTheFilter()
		{
			FormConsultHistory karte = Reflect.OpenPetKarte();
			TextBox keyword = (TextBox)Reflect.Get(karte, "txt_FilterKeyword");
			using (ModalCloser closer = new ModalCloser())
			{
				Reflect.Call(keyword, "OnKeyPress", new KeyPressEventArgs((char)Keys.Enter));
				Assert.Contains(closer.Seen, f => f is DialogEkarteHistoryFilter);
			}
		}

		// The disease name's search opens the diagnosis list for its box.
		[Fact]
		public void DiseaseNameSearchOpensTheDiagnosisList()
		{
			FormConsultHistory karte = Reflect.OpenPetKarte();
			List<Form> seen = Reflect.PressSeen(karte, "SickNameHiSearch");

			Assert.Equal(new[] { "DialogDiagnosisList" }, seen.Select(f => f.GetType().Name));
			Assert.Equal("", ((TextBox)Reflect.Get(karte, "SickNameHi")).Text);
		}
	}
}
