using System;
using System.Collections.Generic;
using System.Data;
using System.Linq;
using System.Windows.Forms;
using EvviZo;
using Xunit;

namespace EvviZo.Tests.Jobs
{
	// The e-karte's prevention dialogs (heartworm, its exam, vaccine, rabies, flea) and the certificate
	// print setting, each opened as the karte opens it and worked through its controls: two entries, one
	// mistake the dialog checks, then what it hands back, saves or prints. Their lists and masters come
	// from w.ac, so those reads stop there with the code's message.
	public class PreventionDialogTests
	{
		private const string Day = "2027/02/10";

		private static object Pet()
		{
			object pet = Activator.CreateInstance(typeof(MDIParentStart).Assembly.GetType("w.PetRecord"), true);
			Reflect.Set(pet, "w", 7);
			return pet;
		}

		private static T Get<T>(object form, string name)
		{
			return (T)Reflect.Get(form, name);
		}

		// Types into a box as the user does: enters it, writes, leaves it.
		private static void Type(object form, string box, string text)
		{
			TextBox control = Get<TextBox>(form, box);
			Reflect.Call(control, "OnEnter", EventArgs.Empty);
			control.Text = text;
			Reflect.Call(control, "OnLeave", EventArgs.Empty);
		}

		private static void DropDown(object form, string box)
		{
			Reflect.Call(Get<ComboBox>(form, box), "OnDropDown", EventArgs.Empty);
		}

		private static List<string> Messages(List<Form> seen)
		{
			return seen.Where(f => f.GetType().Name == "MessageBoxForm").Select(Reflect.MessageOf).ToList();
		}

		private static List<Form> Work(Form dialog, Action<Form> work)
		{
			List<Form> seen;
			Assert.Empty(Reflect.ShowDialogWorked(dialog, () => work(dialog), out seen));
			return seen;
		}

		// The medicine is typed; a jump label sets the next date from the day; a next date that is no date
		// goes back; the month boxes give the next month of medicine; add hands back.
		[Fact]
		public void FilariaTakesMedicineAndNextDate()
		{
			DialogFilariaAddEdit dialog = (DialogFilariaAddEdit)Activator.CreateInstance(typeof(DialogFilariaAddEdit), Reflect.Any, null, new object[] { Pet(), Day, false }, null);
			List<Form> seen = Work(dialog, d =>
			{
				Get<ComboBox>(d, "cbbx_medicine_name").Text = "ネクスガード";
				Reflect.Press(Get<Control>(d, "lbl_jump_3month"));
				Type(d, "tbx_next_date", "2027/13/45");
				Assert.Equal("2027/05/10", Get<TextBox>(d, "tbx_next_date").Text);
				Reflect.Press(Get<CheckBox>(d, "cbx_month6"));
				Get<TextBox>(d, "tbx_quantity").Text = "3";
				Get<Button>(d, "btn_add").PerformClick();
			});

			Assert.Empty(Messages(seen));
			Assert.True(dialog.m_is_registered);
			Assert.Equal(Day, dialog.fila_date);
			Assert.Equal("ネクスガード", dialog.fila_name);
			Assert.Equal("2027/06/10", dialog.fila_date_next);
			Assert.Equal("3", dialog.quantity);
			Assert.Equal(6, dialog.monthlist.IndexOf(true) + 1);
		}

		// The exam's day shows on both forms of the dialog and looks up the pet's earlier exams; a day that
		// is no date looks up nothing; add hands back the results.
		[Fact]
		public void FilariaExamTakesResults()
		{
			DialogFilariaExamAdd dialog = new DialogFilariaExamAdd(7, Day);
			string shown = null;
			List<Form> seen = Work(dialog, d =>
			{
				shown = Get<Label>(d, "lbl_fk_date_ver2").Text;
				Get<Label>(d, "lbl_fk_date").Text = "";
				Get<ComboBox>(d, "cbbx_result_mf").Text = "陰性";
				Get<ComboBox>(d, "cbbx_result_antigen").Text = "陽性";
				Get<Button>(d, "btn_add").PerformClick();
			});

			Assert.Equal(Day, shown);
			Assert.Equal(new[] { Reflect.WacStop }, Messages(seen));
			Assert.True(dialog.m_is_regist);
			Assert.Equal("陰性", dialog.FilaExamDataSet.result_mf);
			Assert.Equal("陽性", dialog.FilaExamDataSet.result_antigen);
		}

		// The flea medicine box lists the flea master; with no medicine there is nothing to add.
		[Fact]
		public void FleaTakesMedicineAndNextDate()
		{
			DialogNomiAddEdit dialog = (DialogNomiAddEdit)Activator.CreateInstance(typeof(DialogNomiAddEdit), Reflect.Any, null, new object[] { Pet(), Day, false }, null);
			bool addWithoutMedicine = true;
			List<Form> seen = Work(dialog, d =>
			{
				DropDown(d, "cbbx_medicine_name");
				ComboBox medicine = Get<ComboBox>(d, "cbbx_medicine_name");
				medicine.Text = "フロントライン";
				medicine.Text = "";
				addWithoutMedicine = Get<Button>(d, "btn_add").Enabled;
				medicine.Text = "ブラベクト";
				Reflect.Press(Get<Control>(d, "lbl_jump_3month"));
				Get<Button>(d, "btn_add").PerformClick();
			});

			Assert.Equal(new[] { Reflect.WacStop }, Messages(seen));
			Assert.False(addWithoutMedicine);
			Assert.True(dialog.is_registered);
			Assert.Equal("ブラベクト", dialog.nomi_name);
			Assert.Equal("2027/05/10", dialog.nomi_date_next);
		}

		// The vaccine box lists the vaccines of the kind chosen; a next date that is no date goes back; the
		// antibody check and the antibody test, in different panels, exclude each other.
		[Fact]
		public void VaccineTakesVaccineAndNextDate()
		{
			DialogVaccineAddEdit dialog = (DialogVaccineAddEdit)Activator.CreateInstance(typeof(DialogVaccineAddEdit), Reflect.Any, null, new object[] { Pet(), "混合ワクチン", Day, new[] { "混合ワクチン", "その他ワクチン" }, true, false, DialogVaccineAddEdit.DispMode.Vac }, null);
			List<Form> seen = Work(dialog, d =>
			{
				Get<ComboBox>(d, "cbbx_vactype").SelectedIndex = 0;
				DropDown(d, "cbbx_vacname");
				Get<ComboBox>(d, "cbbx_vacname").Text = "6種混合";
				Reflect.Press(Get<Control>(d, "lbl_jump_1year"));
				Type(d, "tbx_vacdate_next", "2028/02/30");
				Reflect.Press(Get<RadioButton>(d, "rbtn_abt"));
				Reflect.Press(Get<RadioButton>(d, "rbtn_vacchk"));
				Assert.False(Get<RadioButton>(d, "rbtn_abt").Checked);
				Get<Button>(d, "btn_add").PerformClick();
			});

			Assert.Equal(new[] { Reflect.WacStop }, Messages(seen));
			Assert.True(dialog.m_is_registered);
			Assert.Equal("混合ワクチン", dialog.vac_type_name);
			Assert.Equal("6種混合", dialog.vac_name);
			Assert.Equal("2028/02/10", dialog.vac_date_next);
		}

		// The tag number is handed back and, with the postponement's number set to it, copied there; the
		// fiscal year's postponement runs to its March; a registration day that is no date is refused and
		// goes back; the product's default comes from its master.
		[Fact]
		public void RabiesTakesNumberAndPostponement()
		{
			DialogKyokenAddEdit dialog = (DialogKyokenAddEdit)Activator.CreateInstance(typeof(DialogKyokenAddEdit), Reflect.Any, null, new object[] { 7, Day }, null);
			string registered = null;
			List<Form> seen = Work(dialog, d =>
			{
				registered = Get<TextBox>(d, "tbx_kyoken_reg_date").Text;
				Reflect.Press(Get<CheckBox>(d, "cbx_postpone"));
				Reflect.Press(Get<CheckBox>(d, "cbx_postpone_kyoken_no"));
				Get<TextBox>(d, "tbx_kyoken_no").Text = "R5-123";
				Reflect.Press(Get<CheckBox>(d, "cbx_postpone_fiscal_year"));
				Type(d, "tbx_kyoken_reg_date", "2027/02/31");
				Reflect.Press(Get<Button>(d, "btn_product_name_default"));
				Get<Button>(d, "btn_add").PerformClick();
			});

			Assert.Contains(seen, f => f is DialogDefault);
			Assert.Equal(new[] { Reflect.WacStop }, Messages(seen));
			Assert.Equal(registered, Get<TextBox>(dialog, "tbx_kyoken_reg_date").Text);
			Assert.True(dialog.RecordSaved);
			Assert.Equal("R5-123", dialog.targetKyokenNo);
			Assert.Equal("R5-123", Get<TextBox>(dialog, "tbx_postpone_regist_no").Text);
			// The day as the karte writes it (its hidden format) reads as no date here: the year is today's.
			int year = DateTime.Today.Month >= 4 ? DateTime.Today.Year : DateTime.Today.Year - 1;
			Assert.Equal(year.ToString(), dialog.targetFiscalYear);
			Assert.Equal((year + 1) + "/03/31", Get<TextBox>(dialog, "tbx_postpone_range").Text);
		}

		// The rabies certificate as the karte opens it from the record's card: the owner shown, serial tag
		// numbers from a number checked as 1-99999; the preview opens; print saves the setting first (w.ac).
		[Fact]
		public void RabiesCertificatePreviewsAndPrints()
		{
			FormConsultHistory karte = Reflect.OpenPetKarte();
			object owner = Activator.CreateInstance(typeof(MDIParentStart).Assembly.GetType("w.CustomerRecord"), true);
			Reflect.Set(owner, "x", "山田");
			Reflect.Set(owner, "mh", "花子");
			Reflect.Set(karte, "CurrentCustomer", owner);
			DataTable card = new DataTable();
			foreach (string column in new[] { "代診者", "担当者", "担当理由", "予防済" })
			{
				card.Columns.Add(column, column == "担当理由" || column == "予防済" ? typeof(bool) : typeof(string));
			}
			card.Rows.Add("", "", false, false);
			FormPrintSettingCertificate dialog = (FormPrintSettingCertificate)Activator.CreateInstance(typeof(FormPrintSettingCertificate), Reflect.Any, null, new object[] { FormPrintSettingCertificate.KYOKEN, owner, Reflect.Get(karte, "CurrentKarte"), card.Rows[0] }, null);
			List<Form> seen = Work(dialog, d =>
			{
				Reflect.Press(Get<CheckBox>(d, "cbx_disp_owner"));
				Reflect.Press(Get<RadioButton>(d, "rbtn_ky_number_serial"));
				Type(d, "tbx_ky_number", "0");
				Type(d, "tbx_ky_number", "012");
				Get<Button>(d, "btn_preview").PerformClick();
				Get<Button>(d, "btn_next").PerformClick();
			});

			Assert.Single(seen.OfType<FormPrintPreview>());
			Assert.Equal("12", Get<TextBox>(dialog, "tbx_ky_number").Text);
			Assert.Equal("山田 花子", Get<Label>(dialog, "lbl_owner_name").Text);
			// Load's stop (the staff lists), the number refused, the save's stop at w.ac.
			Assert.Equal(new[] { Reflect.WacStop, (string)global::g.kk.atia(), Reflect.WacStop }, Messages(seen));
			Assert.NotEqual(DialogResult.OK, dialog.DialogResult);
		}

		// A stored birth value that is no date leaves the certificate's age blank when the age is chosen.
		[Fact]
		public void CertificateAgeOfABirthThatIsNoDateIsBlank()
		{
			FormConsultHistory karte = Reflect.OpenPetKarte();
			Reflect.Set(Reflect.Get(karte, "CurrentKarte"), "F", "不明");
			object owner = Activator.CreateInstance(typeof(MDIParentStart).Assembly.GetType("w.CustomerRecord"), true);
			DataTable card = new DataTable();
			foreach (string column in new[] { "代診者", "担当者", "担当理由", "予防済" })
			{
				card.Columns.Add(column, column == "担当理由" || column == "予防済" ? typeof(bool) : typeof(string));
			}
			card.Rows.Add("", "", false, false);
			FormPrintSettingCertificate dialog = (FormPrintSettingCertificate)Activator.CreateInstance(typeof(FormPrintSettingCertificate), Reflect.Any, null, new object[] { FormPrintSettingCertificate.KYOKEN, owner, Reflect.Get(karte, "CurrentKarte"), card.Rows[0] }, null);
			string age = null;
			Work(dialog, d =>
			{
				Get<RadioButton>(d, "rbtn_pet_birth_va").Checked = true;
				Get<RadioButton>(d, "rbtn_pet_age_va").Checked = true;
				age = Get<Label>(d, "lbl_pet_va").Text;
			});

			Assert.Equal("", age);
		}
	}
}
