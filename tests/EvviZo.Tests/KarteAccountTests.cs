using System;
using System.Collections.Generic;
using System.Data;
using System.Linq;
using System.Windows.Forms;
using C1.Win.C1FlexGrid;
using EvviZo;
using Xunit;

namespace EvviZo.Tests.Jobs
{
	// The karte's account: the dialog a spec of the karte opens (DialogEkarteAccont, behind the licence check the
	// stand-in refuses) and its twin pane of the treatment entry (UserCtrlEkarteAccount). The pet's earlier spec is read
	// from the tables w.ac names, so the jobs that read it stop there.
	public class KarteAccountTests
	{
		private static global::w.PetRecord Pet()
		{
			return new global::w.PetRecord { w = 7 };
		}

		// A new spec of pet 7, as the karte's spec list opens one.
		private static DialogEkarteAccont Dialog()
		{
			return new DialogEkarteAccont(-1, "", null, Pet());
		}

		private static C1FlexGrid DetailsOf(object account)
		{
			C1FlexGrid details = (C1FlexGrid)Reflect.Get(account, "c1fg_spec_detail");
			details.Cols.Count = 3;
			details.Cols[1].Name = "ryokin_code";
			details.Cols[2].Name = "ryokin_name";
			details.Rows.Count = details.Rows.Fixed;
			return details;
		}

		private static string TextOf(object account, string box)
		{
			return ((TextBox)Reflect.Get(account, box)).Text;
		}

		// The onset date from the calendar, a per-spec discount that is no number (told and taken back), and
		// 前回の病名, which reads the pet's earlier spec from w.ac's table; nothing is handed back.
		[Fact]
		public void DialogTakesItsEntriesAndStopsAtTheLastSpec()
		{
			DialogEkarteAccont dialog = Dialog();
			Exception lastStop = null;
			string discount = null;
			List<Form> seen;
			Reflect.ShowDialogWorked(dialog, () =>
			{
				Reflect.Press(Reflect.Get(dialog, "btn_onsetdate1_calender"));
				Reflect.Click(Application.OpenForms.OfType<FormCalendar>().Single(), "btn_ok_Click");
				TextBox box = (TextBox)Reflect.Get(dialog, "tbx_discount_by_spec");
				box.Text = "1割";
				Reflect.Call(box, "OnLeave", EventArgs.Empty);
				discount = box.Text;
				lastStop = Record.Exception(() => Reflect.Press(Reflect.Get(dialog, "btn_do_last_diag1_pf")));
			}, out seen);

			Assert.Equal(DateTime.Today, DateTime.Parse(TextOf(dialog, "tbx_onsetdate1_pf")));
			Assert.Contains(seen, f => f.GetType().Name == "MessageBoxForm");
			Assert.Equal("", discount);
			Assert.IsType<TypeInitializationException>(lastStop.InnerException);
			Assert.NotEqual(DialogResult.OK, dialog.DialogResult);
		}

		// The search narrows the fee list to the names holding the word (none for a word no fee has), a double-click adds
		// the fee chosen to the details, and 選択削除 takes the detail's pair of rows away again.
		[Fact]
		public void SearchedFeeIsAddedAndDeleted()
		{
			DialogEkarteAccont dialog = Dialog();
			DataTable fees = (DataTable)Reflect.Get(dialog, "ohTableVFD");
			fees.Columns.Add("ryokin_code", typeof(int));
			fees.Columns.Add("ryokin_name", typeof(string));
			fees.Rows.Add(101, "混合ワクチン");
			fees.Rows.Add(102, "狂犬病ワクチン");
			fees.Rows.Add(201, "血液検査");
			int none = -1, listed = -1, added = -1, left = -1;
			object name = null;
			List<Form> seen;
			Reflect.ShowDialogWorked(dialog, () =>
			{
				C1FlexGrid details = DetailsOf(dialog);
				C1FlexGrid contents = (C1FlexGrid)Reflect.Get(dialog, "c1fg_contents");
				TextBox search = (TextBox)Reflect.Get(dialog, "tbx_search");
				search.Text = "注射";
				none = contents.Rows.Count - contents.Rows.Fixed;
				search.Text = "ワクチン";
				listed = contents.Rows.Count - contents.Rows.Fixed;
				contents.Row = contents.Rows.Fixed + 1;
				Reflect.Call(contents, "OnMouseDoubleClick", new MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0));
				added = details.Rows.Count - details.Rows.Fixed;
				name = details[details.Rows.Fixed, "ryokin_name"];
				details.AllowMerging = AllowMergingEnum.Custom;
				details.MergedRanges.Add(details.GetCellRange(1, 0, 2, 0));
				details.Row = 2;
				Reflect.Press(Reflect.Get(dialog, "btn_del_select"));
				left = details.Rows.Count - details.Rows.Fixed;
			}, out seen);

			Assert.Equal(0, none);
			Assert.Equal(2, listed);
			Assert.Equal(2, added);
			Assert.Equal("狂犬病ワクチン", name);
			Assert.Equal(0, left);
		}

		// 明細の写し then 貼り付け with the diagnoses: the copied details go after the details, the copied diagnosis into
		// both diagnosis boxes.
		[Fact]
		public void CopiedDetailsArePastedWithTheirDiagnosis()
		{
			DialogEkarteAccont dialog = Dialog();
			int rows = -1;
			List<Form> seen;
			Reflect.ShowDialogWorked(dialog, () =>
			{
				C1FlexGrid details = DetailsOf(dialog);
				details.AddItem(new object[] { null, 101, "混合ワクチン" }, details.Rows.Count, 0);
				((TextBox)Reflect.Get(dialog, "tbx_diagnosis1_pf")).Text = "皮膚炎";
				Reflect.Press(Reflect.Get(dialog, "btn_copy_spec_detail"));
				((TextBox)Reflect.Get(dialog, "tbx_diagnosis1_pf")).Text = "";
				Reflect.Press(Reflect.Get(dialog, "btn_paste_spec"));
				rows = details.Rows.Count - details.Rows.Fixed;
			}, out seen, f =>
			{
				if (f is DialogSpecDetailCopyPaste && (int)Reflect.Get(f, "mode") == 1)
				{
					((CheckBox)Reflect.Get(f, "cbx_paste_diagnosis")).Checked = true;
					Reflect.Press(Reflect.Get(f, "btn_yes"));
				}
			});

			Assert.Equal(2, seen.OfType<DialogSpecDetailCopyPaste>().Count());
			Assert.Equal(2, rows);
			Assert.Equal("皮膚炎", TextOf(dialog, "tbx_diagnosis1_pf"));
			Assert.Equal("皮膚炎", TextOf(dialog, "tbx_diagnosis1_anicom_ipet"));
		}

		// OK asks to go on without details, then finds the onset date that is no date and keeps the dialog open; with the
		// date mended the save goes on past the checks and its failure is shown. Load stops at w.ac, its first read.
		[Fact]
		public void DialogOkChecksItsInputBeforeTheSave()
		{
			DialogEkarteAccont dialog = Dialog();
			List<Form> seen;
			List<Exception> stops = Reflect.ShowDialogWorked(dialog, () =>
			{
				((TextBox)Reflect.Get(dialog, "tbx_diagnosis1_pf")).Text = "外耳炎";
				TextBox onset = (TextBox)Reflect.Get(dialog, "tbx_onsetdate1_pf");
				onset.Text = "2027/02/30";
				((Button)Reflect.Get(dialog, "btn_ok")).PerformClick();
				onset.Text = "2027/02/10";
				((Button)Reflect.Get(dialog, "btn_ok")).PerformClick();
			}, out seen, f => f.DialogResult = DialogResult.Yes);

			List<string> messages = seen.Where(f => f.GetType().Name == "MessageBoxForm").Select(Reflect.MessageOf).ToList();
			Assert.IsType<TypeInitializationException>(stops.First());
			Assert.Equal(6, messages.Count);
			Assert.Equal("日付が正しくありません。", messages[2]);
			Assert.NotEqual(DialogResult.OK, dialog.DialogResult);
		}

		// The pane as the treatment entry opens it: its load shows the karte and gives the category buttons their numbers
		// (then stops choosing fees from the fee table w.ac left empty); the item list's fee goes in with its count once
		// the spec's lock is taken, a code no fee has is refused, and the save's check wants a detail.
		[Fact]
		public void PaneLoadsAndTakesTheItemListsFees()
		{
			global::w.PetRecord pet = Pet();
			pet.c = "ポチ";
			UserCtrlEkarteAccount pane = new UserCtrlEkarteAccount(-1, "K-1", null, pet);
			Form host = new Form();
			host.Controls.Add(pane);
			List<int> edited = new List<int>();
			pane.EditSpecEv += id => edited.Add(id);
			string shown = null;
			bool refusedEmpty = false, added = false, unknown = true, savable = false;
			object name = null, count = null;
			List<Form> seen;
			List<Exception> stops = Reflect.ShowDialogWorked(host, () =>
			{
				shown = ((Label)Reflect.Get(pane, "lbl_karte_no")).Text + " " + ((Label)Reflect.Get(pane, "lbl_pet_name")).Text + " " + ((Button)Reflect.Get(pane, "dbtn_consult_category3")).Tag;
				DataTable fees = (DataTable)Reflect.Get(pane, "_ryokinTable");
				fees.Columns.Add("ryokin_code", typeof(int));
				fees.Columns.Add("ryokin_name", typeof(string));
				fees.Rows.Add(1201, "皮下注射");
				fees.Rows.Add(1301, "点滴");
				C1FlexGrid details = DetailsOf(pane);
				details.Cols.Count = 4;
				details.Cols[3].Name = "visit_flg";
				refusedEmpty = !pane.CheckDetailCount();
				added = pane.AddRyokin("1301", "7", 3);
				unknown = pane.AddRyokin("9999", "7", 1);
				name = details[details.Rows.Fixed, "ryokin_name"];
				count = details[details.Rows.Fixed, "visit_flg"];
				savable = pane.CanEditSpec() && pane.CheckDetailCount();
			}, out seen);

			Assert.IsType<EvaluateException>(Assert.Single(stops));
			Assert.Equal("K-1 ポチ 3", shown);
			Assert.True(refusedEmpty);
			Assert.Single(seen, f => f.GetType().Name == "MessageBoxForm");
			Assert.True(added);
			Assert.False(unknown);
			Assert.Equal("点滴", name);
			Assert.Equal(3, count);
			Assert.True(savable);
			Assert.Equal(new[] { -1 }, edited);
		}

		// The search lists the fees, a double-click adds each to the details (its row and its note row), and 並べ替え puts
		// them in the order of their group, each detail with its note.
		[Fact]
		public void PaneSortKeepsEachDetailWithItsNote()
		{
			UserCtrlEkarteAccount pane = new UserCtrlEkarteAccount(-1, "K-1", null, Pet());
			DataTable fees = (DataTable)Reflect.Get(pane, "_ryokinTable");
			fees.Columns.Add("ryokin_code", typeof(int));
			fees.Columns.Add("ryokin_name", typeof(string));
			fees.Columns.Add("pick_flg", typeof(int));
			fees.Columns.Add("spec_gr_flg", typeof(int));
			fees.Rows.Add(1301, "点滴注射", 1, 2);
			fees.Rows.Add(1201, "皮下注射", 1, 1);
			C1FlexGrid details = DetailsOf(pane);
			details.Cols.Count = 4;
			details.Cols[3].Name = "spec_gr_flg";
			C1FlexGrid contents = (C1FlexGrid)Reflect.Get(pane, "c1fg_contents");
			((TextBox)Reflect.Get(pane, "tbx_search")).Text = "注射";
			for (int fee = 0; fee < 2; fee++)
			{
				contents.Row = contents.Rows.Fixed + fee;
				Reflect.Call(contents, "OnMouseDoubleClick", new MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0));
				details[details.Rows.Count - 1, "ryokin_name"] = "注記" + fee;
			}

			Reflect.Press(Reflect.Get(pane, "btn_sort_spec_detail"));

			Assert.Equal(new object[] { "皮下注射", "注記1", "点滴注射", "注記0" }, Enumerable.Range(details.Rows.Fixed, 4).Select(r => details[r, "ryokin_name"]));
		}

		// The treatment entry's pane, for a new spec: 昨日 and the per-spec discount (then a rate, at most 100%) each take the spec's lock
		// and tell the spec was edited; an onset date that is no date is told and taken back; 前回の病名 stops at w.ac.
		[Fact]
		public void PaneEditsTellTheSpecWasEdited()
		{
			UserCtrlEkarteAccount pane = new UserCtrlEkarteAccount(-1, "K-1", null, Pet());
			List<int> edited = new List<int>();
			pane.EditSpecEv += id => edited.Add(id);
			Exception lastStop;
			using (ModalCloser closer = new ModalCloser())
			{
				Reflect.Press(Reflect.Get(pane, "btn_set_yesterday1"));
				TextBox onset = (TextBox)Reflect.Get(pane, "tbx_onsetdate2_pf");
				Reflect.Call(onset, "OnEnter", EventArgs.Empty);
				onset.Text = "2026/13/40";
				Reflect.Call(onset, "OnLeave", EventArgs.Empty);
				Assert.Equal(new[] { "日付が正しくありません。" }, closer.Seen.Select(Reflect.MessageOf));
				TextBox discount = (TextBox)Reflect.Get(pane, "tbx_discount_by_spec");
				Reflect.Call(discount, "OnEnter", EventArgs.Empty);
				discount.Text = "-150";
				Reflect.Call(discount, "OnLeave", EventArgs.Empty);
				Reflect.Press(Reflect.Get(pane, "btn_change_discount_by_spec"));
				lastStop = Record.Exception(() => Reflect.Press(Reflect.Get(pane, "btn_do_last_diag1_pf")));
			}

			Assert.Equal(DateTime.Today.AddDays(-1).ToString("yyyy/MM/dd"), TextOf(pane, "tbx_onsetdate1_pf"));
			Assert.Equal("", TextOf(pane, "tbx_onsetdate2_pf"));
			Assert.Equal("100%", TextOf(pane, "tbx_discount_by_spec"));
			Assert.Equal(new[] { -1, -1, -1 }, edited);
			Assert.IsType<TypeInitializationException>(lastStop.InnerException);
		}

		// A detail with no discount opens its empty discount cell for editing (the typed text then stops at the byte
		// count's encoding, a hidden string, so the edit is cancelled).
		[Fact]
		public void PaneDetailOpensItsEmptyDiscount()
		{
			UserCtrlEkarteAccount pane = new UserCtrlEkarteAccount(-1, "K-1", null, Pet());
			Form host = new Form();
			host.Controls.Add(pane);
			bool opened = false;
			List<Form> seen;
			List<Exception> stops = Reflect.ShowDialogWorked(host, () =>
			{
				C1FlexGrid details = DetailsOf(pane);
				details.Cols.Count = 4;
				details.Cols[3].Name = "discount";
				details.Rows.Count = details.Rows.Fixed + 1;
				details[details.Rows.Fixed, "ryokin_name"] = "点滴";
				details.StartEditing(details.Rows.Fixed, 3);
				opened = details.Editor != null;
				details.FinishEditing(true);
			}, out seen);

			Assert.IsType<EvaluateException>(Assert.Single(stops));
			Assert.True(opened);
		}

		// A stored spec whose row cannot be read (w.ac): the pane says so, as its lock check does, and 今日 is taken back.
		[Fact]
		public void PaneTakesBackWhatItCannotLock()
		{
			UserCtrlEkarteAccount pane = new UserCtrlEkarteAccount(5, "K-1", null, Pet());
			List<int> edited = new List<int>();
			pane.EditSpecEv += id => edited.Add(id);
			using (ModalCloser closer = new ModalCloser())
			{
				Reflect.Press(Reflect.Get(pane, "btn_set_today2"));
				Assert.Equal(new[] { Reflect.WacStop, "スペック情報が存在しません" }, closer.Seen.Select(Reflect.MessageOf));
			}

			Assert.Equal("", TextOf(pane, "tbx_onsetdate2_pf"));
			Assert.Empty(edited);
		}
	}
}
