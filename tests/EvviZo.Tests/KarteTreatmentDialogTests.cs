using System;
using System.Collections.Generic;
using System.Data;
using System.Linq;
using System.Windows.Forms;
using EvviZo;
using Xunit;

namespace EvviZo.Tests.Jobs
{
	// The e-karte's treatment and prescription entry and its neighbours, opened as their callers open them and
	// worked through their controls. The treatment dialog itself stops at the settings class (w.ac) as it is made
	// (KarteTests), so the item list and the sub-dialogs it holds are opened here as it opens them.
	public class KarteTreatmentDialogTests
	{
		private static List<string> Messages(List<Form> seen)
		{
			return seen.Where(f => f.GetType().Name == "MessageBoxForm").Select(Reflect.MessageOf).ToList();
		}

		// The karte opens it with no row when the pet has no basic information yet.
		[Fact]
		public void BasicInfoIsAddedUpToTheSettings()
		{
			DialogEkarteBasicInfo dialog = new DialogEkarteBasicInfo(7, null);
			bool adding = false;
			List<Form> seen;
			List<Exception> stops = Reflect.ShowDialogWorked(dialog, () =>
			{
				adding = dialog.btn_add.Visible && !dialog.btn_edit.Visible;
				dialog.tbx_basic_info.Text = "室内飼い";
				dialog.tbx_allergy.Text = "鶏肉";
				dialog.btn_add.PerformClick();
			}, out seen);

			Assert.Empty(stops);
			Assert.True(adding);
			Assert.Equal(new[] { Reflect.WacStop }, Messages(seen));
			Assert.NotEqual(DialogResult.OK, dialog.DialogResult);
		}

		[Fact]
		public void InquiryIsAddedUpToTheSettings()
		{
			DialogEkarteInquiry dialog = new DialogEkarteInquiry(7, null);
			List<Form> seen;
			List<Exception> stops = Reflect.ShowDialogWorked(dialog, () =>
			{
				dialog.tbx_inquiry.Text = "昨日から食欲がない\r\n嘔吐2回";
				dialog.btn_add.PerformClick();
			}, out seen);

			Assert.Empty(stops);
			Assert.Equal(new[] { Reflect.WacStop }, Messages(seen));
			Assert.NotEqual(DialogResult.OK, dialog.DialogResult);
		}

		// The template button opens the template dialog beside the inquiry; its templates are read at w.ac.
		[Fact]
		public void InquiryTemplatesAreReadAtTheSettings()
		{
			DialogEkarteInquiry dialog = new DialogEkarteInquiry(7, null);
			List<Form> seen;
			List<Exception> stops = Reflect.ShowDialogWorked(dialog, () =>
			{
				dialog.tbx_inquiry.Text = "元気がない";
				dialog.btn_template.PerformClick();
			}, out seen);

			Assert.Contains(seen, f => f is DialogEkarteInquiryTpl);
			Assert.IsType<TypeInitializationException>(Assert.Single(stops));
			Assert.Equal("元気がない", dialog.tbx_inquiry.Text);
		}

		[Fact]
		public void PrescriptionCautionIsAddedUpToTheSettings()
		{
			DialogEkartePsCaution dialog = new DialogEkartePsCaution(7, null);
			List<Form> seen;
			List<Exception> stops = Reflect.ShowDialogWorked(dialog, () =>
			{
				dialog.btn_add.PerformClick();
				dialog.tbx_ps_caution.Text = "ペニシリン系で発疹";
				dialog.btn_add.PerformClick();
			}, out seen);

			Assert.Empty(stops);
			Assert.Equal(new[] { "処方の注意を入力してください。", "処方の注意を保存できませんでした。" + Reflect.WacStop }, Messages(seen));
		}

		// The item list (as the treatment dialog puts it over its treatment box) writes the medicine entered
		// into the box, and its undo button takes it back.
		[Fact]
		public void ItemListWritesTheMedicineIntoTheTreatment()
		{
			Form host = new Form();
			TextBox treat = new TextBox { Multiline = true, Text = "皮下点滴\r\n" };
			Button undo = new Button(), lastDo = new Button();
			UserCtrlEkarteItemList list = new UserCtrlEkarteItemList(7, "2027/02/10", treat, undo, lastDo);
			host.Controls.AddRange(new Control[] { treat, undo, lastDo, list });
			string written = null;
			List<Form> seen;
			List<Exception> stops = Reflect.ShowDialogWorked(host, () =>
			{
				treat.SelectionStart = treat.Text.Length;
				list.tbx_medicine_name.Text = "アモキシシリン";
				list.tbx_medicine_amount1.Text = "01";
				list.cbbx_medicine_amount2.Text = "1/2";
				list.rbtn_unit_tablet.Checked = true;
				list.rbtn_admin_PO.Checked = true;
				list.btn_medicine_add.PerformClick();
				written = treat.Text;
				undo.PerformClick();
			}, out seen);

			Assert.Empty(stops);
			// The in-house medicines are read at w.ac as the list loads.
			Assert.Equal(new[] { Reflect.WacStop }, Messages(seen));
			Assert.Equal("皮下点滴\r\nアモキシシリン 1 1/2錠 PO\r\n", written);
			Assert.Equal("皮下点滴\r\n", treat.Text);
		}

		// A double-click on an item grid before anything is typed marks the treatment box it writes into.
		[Fact]
		public void ItemGridDoubleClickOnAnEmptyTreatmentMarksTheBox()
		{
			Form host = new Form();
			TextBox treat = new TextBox { Multiline = true };
			UserCtrlEkarteItemList list = new UserCtrlEkarteItemList(7, "2027/02/10", treat, new Button(), new Button());
			host.Controls.AddRange(new Control[] { treat, list });
			List<Form> seen;
			List<Exception> stops = Reflect.ShowDialogWorked(host, () => Reflect.Call(list.c1fg_treat, "OnDoubleClick", EventArgs.Empty), out seen);

			Assert.Empty(stops);
			Assert.Equal(System.Drawing.Color.LemonChiffon, treat.BackColor);
		}

		// The count asked when a fee item is added to the spec (AddSpec of the treatment dialog).
		[Fact]
		public void AddSpecHandsBackTheCount()
		{
			DialogEkarteTreatAndPs_AddSpec dialog = new DialogEkarteTreatAndPs_AddSpec("処置", "1201", "皮下注射");
			string item = null;
			List<Form> seen;
			List<Exception> stops = Reflect.ShowDialogWorked(dialog, () =>
			{
				item = dialog.lbl_ryokin_no.Text + " " + dialog.lbl_ryokin_name.Text;
				dialog.cbbx_count.Text = "3";
				dialog.btn_yes.PerformClick();
			}, out seen);

			Assert.Empty(stops);
			Assert.Equal("1201 皮下注射", item);
			Assert.Empty(Messages(seen));
			Assert.Equal(DialogResult.Yes, dialog.DialogResult);
			Assert.Equal(3, dialog.SpecCount);
		}

		// The name asked when the prescription is kept as set 2 (SavePsSet of the treatment dialog): the set's
		// present name is offered, and the name typed is handed back.
		[Fact]
		public void PsSetNameHandsBackTheName()
		{
			DialogPsSetName dialog = new DialogPsSetName(2, "セット2");
			string shown = null;
			List<Form> seen;
			List<Exception> stops = Reflect.ShowDialogWorked(dialog, () =>
			{
				shown = dialog.tbx_ps_set_name.Text;
				dialog.tbx_ps_set_name.Text = "咳止め";
				dialog.btn_ok.PerformClick();
			}, out seen);

			Assert.Empty(stops);
			Assert.Equal("セット2", shown);
			Assert.Empty(Messages(seen));
			Assert.Equal(DialogResult.OK, dialog.DialogResult);
			Assert.Equal("咳止め", dialog.PsSetName);
		}

		// The sets checked are deleted by SavePsSet's statement, up to w.ac; OK waits for a checked set.
		[Fact]
		public void PsSetsCheckedAreDeletedUpToTheSettings()
		{
			DataTable sets = new DataTable();
			sets.Columns.Add((string)global::g.kk.yha(), typeof(int));
			sets.Rows.Add(7);
			DialogEkartePsSetDel dialog = new DialogEkartePsSetDel(sets);
			bool offFirst = true;
			List<Form> seen;
			List<Exception> stops = Reflect.ShowDialogWorked(dialog, () =>
			{
				offFirst = dialog.btn_ok.Enabled;
				dialog.cbx_ps_set1.Checked = true;
				dialog.cbx_ps_set3.Checked = true;
				dialog.btn_ok.PerformClick();
			}, out seen);

			Assert.Empty(stops);
			Assert.False(offFirst);
			Assert.Equal(new[] { (string)global::g.kk.ayca() + Reflect.WacStop }, Messages(seen));
			Assert.NotEqual(DialogResult.OK, dialog.DialogResult);
		}

		// How the last treatment goes in when the box already has text (the item list's last-do).
		[Fact]
		public void LastDoHandsBackInsertOrOverwrite()
		{
			DialogEkarteLastDo dialog = new DialogEkarteLastDo(DialogEkarteLastDo.DispMode.Treat);
			bool overwriteFirst = false;
			List<Form> seen;
			List<Exception> stops = Reflect.ShowDialogWorked(dialog, () =>
			{
				overwriteFirst = dialog.rbtn_new.Checked;
				dialog.rbtn_insert.Checked = true;
				dialog.btn_ok.PerformClick();
			}, out seen);

			Assert.Empty(stops);
			Assert.True(overwriteFirst);
			Assert.Equal(DialogResult.OK, dialog.DialogResult);
			Assert.False(dialog.IsOverwrite);
		}

		// The problem's day is shown; its OK checks nothing and hands the entries back in its boxes.
		[Fact]
		public void ProblemAddShowsItsDay()
		{
			DialogEkarteProblemAdd dialog = new DialogEkarteProblemAdd("2027/02/10");
			string day = null;
			List<Form> seen;
			List<Exception> stops = Reflect.ShowDialogWorked(dialog, () =>
			{
				day = dialog.lbl_problem_date.Text;
				dialog.tbx_problem_text.Text = "外耳炎";
				dialog.cbx_cure.Checked = true;
				dialog.tbx_cure_date.Text = "2027/02/24";
				dialog.btn_ok.PerformClick();
			}, out seen);

			Assert.Empty(stops);
			Assert.Equal("2027/02/10", day);
			Assert.Equal(DialogResult.OK, dialog.DialogResult);
		}
	}
}
