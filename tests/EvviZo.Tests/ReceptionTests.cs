using System;
using System.Collections;
using System.Data;
using System.Windows.Forms;
using EvviZo;
using Xunit;

namespace EvviZo.Tests.Jobs
{
	// The reception screen's rows: the reception-plus row registers customers and pets, each visitor's and each
	// stay's button opens its actions. The lists come from w.ac's tables (hidden), so a test lays one visitor or
	// stay into the screen's table as the list would hold it; all hidden column names read the same here.
	public class ReceptionTests
	{
		private static FormReceptionEpark Screen()
		{
			return Reflect.ShowScreen(Reflect.Mode("MODE_RECEPTION")).childFormReceptionEpark;
		}

		// One row of today's visitors (or stays) as wide as the screen's list: visitor id, karte number and status
		// 0 (waiting) all in the one hidden-named column.
		private static DataTable OneRow(int status = 0)
		{
			DataTable table = new DataTable();
			table.Columns.Add((string)global::g.kk.agna(), typeof(int));
			for (int c = 1; c < 18; c++)
			{
				table.Columns.Add("c" + c);
			}
			table.Rows.Add(status);
			return table;
		}

		private static Button RowButton(FormReceptionEpark screen, string list, int index)
		{
			ArrayList hosted = (ArrayList)Reflect.Get(screen, list);
			return (Button)((FormReceptionEpark.HostedButtonControl)hosted[index]).control;
		}

		private static Button VisitorButton(FormReceptionEpark screen, bool epark, int index)
		{
			Reflect.Set(screen, "m_vTblVisitorList_All", OneRow());
			Reflect.Set(screen, "m_vTblVisitorList", OneRow());
			Reflect.Call(screen, epark ? "RedrawVisitorListEpark" : "RedrawVisitorList");
			return RowButton(screen, epark ? "m_oHostedButtonControlListVisitorListEpark" : "m_oHostedButtonControlListVisitorList", index);
		}

		// 受付＋ opens the entry of visitors; its 新規 (customer and pet) and ペット (pets of a registered customer)
		// open the entry of the customer and pets. A new customer entered goes to the registration, which reads
		// w.ac's tables; the pets of a customer need a customer found by number first.
		[Theory]
		[InlineData("btn_cust_pet_Click", true)]
		[InlineData("btn_pet_Click", false)]
		public void ReceptionPlusRegistersCustomersAndPets(string choice, bool newCustomer)
		{
			FormReceptionEpark screen = Screen();
			Button plus = VisitorButton(screen, false, 1);
			bool refused = false;
			Exception stop;
			using (ModalCloser closer = new ModalCloser())
			{
				closer.OnSeen = f =>
				{
					if (f is DialogVisitorAdd) Reflect.Click(f, choice);
					if (!(f is DialogVisitorAddCustPet)) return;
					((TextBox)Reflect.Get(f, "tbx_customer_no")).Text = "1001";
					((TextBox)Reflect.Get(f, "tbx_custname_family")).Text = "山田";
					((TextBox)Reflect.Get(f, "tbx_pet1")).Text = "ポチ";
					Reflect.Click(f, "btn_ok_Click");
					refused = ((Label)Reflect.Get(f, "lbl_warn_cust_no_notexist")).Visible;
				};
				stop = Record.Exception(() => Reflect.Call(screen, "btn_reception_plus_Click", plus, EventArgs.Empty));
				Assert.Contains(closer.Seen, f => f is DialogVisitorAdd);
			}
			Assert.Equal("受付＋", plus.Text);
			Assert.Equal(!newCustomer, refused);
			if (newCustomer)
			{
				Assert.IsType<TypeInitializationException>(stop.InnerException);
			}
			else
			{
				Assert.Null(stop);
			}
		}

		// The entry of a new customer and pets, as the reception screen and the calling history open it: OK hands
		// back the number, the name and the named pets.
		[Fact]
		public void CustomerAndPetEntryHandsBackTheNewCustomer()
		{
			DialogVisitorAddCustPet entry = new DialogVisitorAddCustPet(true);
			using (ModalCloser closer = new ModalCloser())
			{
				closer.OnSeen = f =>
				{
					((TextBox)Reflect.Get(f, "tbx_customer_no")).Text = "1001";
					((TextBox)Reflect.Get(f, "tbx_custname_family")).Text = "山田";
					((TextBox)Reflect.Get(f, "tbx_custname_first")).Text = "花子";
					((NumericUpDown)Reflect.Get(f, "updown_pet_count")).Value = 2;
					((TextBox)Reflect.Get(f, "tbx_pet1")).Text = "ポチ";
					((TextBox)Reflect.Get(f, "tbx_pet2")).Text = "タマ";
					Reflect.Click(f, "btn_ok_Click");
				};
				Assert.Equal(DialogResult.OK, entry.ShowDialog());
			}
			Assert.Equal("1001", entry.cust_no);
			Assert.Equal("山田", entry.cust_name_family);
			Assert.Equal("花子", entry.cust_name_first);
			Assert.Equal(new[] { "ポチ", "タマ" }, entry.pet_name_list);
		}

		// 次の番号 and the free numbers from a start (範囲保存, 再検索) read the customer numbers in w.ac's table.
		[Theory]
		[InlineData("btn_nextnumber_Click")]
		[InlineData("btn_rangesave_Click")]
		[InlineData("btn_searchagain_Click")]
		public void CustomerNumbersAreReadFromTheCustomers(string handler)
		{
			DialogVisitorAddCustPet entry = new DialogVisitorAddCustPet(true);
			Exception stop = Assert.ThrowsAny<Exception>(() => Reflect.Click(entry, handler));
			Assert.IsType<TypeInitializationException>(stop.InnerException);
		}

		// A visitor's button (plain and EPARK list) opens the visitor's actions (診察, 入院, 状態変更 …) that a
		// waiting visitor allows; the menu's own colours come from w.ac, whose stop its painting passes over.
		[Theory]
		[InlineData(false, "btn_visitor_action_Click")]
		[InlineData(true, "btn_visitor_action_Epark_Click")]
		public void VisitorButtonOpensTheVisitorsActions(bool epark, string handler)
		{
			FormReceptionEpark screen = Screen();
			Button row = VisitorButton(screen, epark, 0);
			bool consult = false, backToWaiting = true;
			using (ModalCloser closer = new ModalCloser())
			{
				closer.OnSeen = f =>
				{
					consult = ((Control)Reflect.Get(f, "pnl_consult")).Visible;
					backToWaiting = ((Control)Reflect.Get(f, "btn_chg_waiting")).Visible;
				};
				Reflect.Call(screen, handler, row, EventArgs.Empty);
				Assert.IsType<DialogVisitorActionButton>(Assert.Single(closer.Seen));
			}
			Assert.True(consult);
			Assert.False(backToWaiting);
		}

		// A visitor's 来院種別変更 and 内容変更 put the visitor's row into the list's edit mode, where its cells are edited;
		// the row's button, pressed again, ends the edit.
		[Theory]
		[InlineData("btn_edit_visitor_type")]
		[InlineData("btn_edit_contents")]
		public void VisitorEditActionsEditTheVisitorsRow(string action)
		{
			FormReceptionEpark screen = Screen();
			Button row = VisitorButton(screen, false, 0);
			bool chosen = false;
			using (ModalCloser closer = new ModalCloser())
			{
				closer.OnSeen = f =>
				{
					if (f is DialogVisitorActionButton && !chosen) Reflect.Press(Reflect.Get(f, action));
					chosen = true;
				};
				Reflect.Press(row);
				Assert.True((bool)Reflect.Call(screen, "isRowEditMode"));
				Assert.True(((C1.Win.C1FlexGrid.C1FlexGrid)Reflect.Get(screen, "c1fg_visitor")).AllowEditing);
				Reflect.Press(row);
			}
			Assert.False((bool)Reflect.Call(screen, "isRowEditMode"));
		}

		// 来院種別変更 on a second visitor while the first's row is edited: the first's edit ends (the list is drawn again,
		// with new buttons) and the second visitor's row is edited.
		[Fact]
		public void EditingASecondVisitorEndsTheFirstsEdit()
		{
			FormReceptionEpark screen = Screen();
			DataTable two = OneRow();
			two.Rows.Add(1);
			Reflect.Set(screen, "m_vTblVisitorList_All", two);
			Reflect.Set(screen, "m_vTblVisitorList", two);
			Reflect.Call(screen, "RedrawVisitorList");
			using (ModalCloser closer = new ModalCloser())
			{
				closer.OnSeen = f => { if (f is DialogVisitorActionButton) Reflect.Press(Reflect.Get(f, "btn_edit_visitor_type")); };
				Reflect.Press(RowButton(screen, "m_oHostedButtonControlListVisitorList", 0));
				Reflect.Press(RowButton(screen, "m_oHostedButtonControlListVisitorList", 1));
			}
			Assert.Equal(1, Reflect.Get(screen, "visitorListEditRowRepresentPetId"));
		}

		// An ended visitor's 閲覧 opens the e-karte to look only; the e-karte is for registered users, so the
		// licence refusal is shown.
		[Fact]
		public void EndedVisitorsViewOnlyAsksForTheLicence()
		{
			FormReceptionEpark screen = Screen();
			Button row = VisitorButton(screen, false, 0);
			Reflect.Set(screen, "m_vTblVisitorList_All", OneRow((int)FormReceptionEpark.VisitorStatus.EndExam));
			using (ModalCloser closer = new ModalCloser())
			{
				closer.OnSeen = f => { if (f is DialogVisitorActionButton) Reflect.Press(Reflect.Get(f, "btn_under_exam_viewonly")); };
				Reflect.Press(row);
				Assert.Equal(2, closer.Seen.Count);
			}
			Assert.Equal(FormReceptionEpark.VisitorStatus.EndExam, Reflect.Call(screen, "GetVisitorStatusById", (int)FormReceptionEpark.VisitorStatus.EndExam));
		}

		// A stay's button opens the stay's actions for what the stay allows: whether the pet came today is read
		// from w.ac's table; that look-up failing counts as not come, so the visit is offered.
		[Fact]
		public void StayButtonReadsTheStay()
		{
			FormReceptionEpark screen = Screen();
			DataTable stays = OneRow();
			Reflect.Set(screen, "m_vTblHospList", stays);
			Reflect.Set(screen, "m_vTblHospListFilter", stays);
			Reflect.Call(screen, "DispHospList_Sub");
			Button row = RowButton(screen, "m_oHostedButtonControlListHospList", 0);
			bool visit = false;
			using (ModalCloser closer = new ModalCloser())
			{
				closer.OnSeen = f => visit = ((Button)Reflect.Get(f, "btn_visit")).Enabled;
				Reflect.Call(screen, "btn_hosp_action_Click", row, EventArgs.Empty);
				Assert.IsType<DialogHospActionButton>(Assert.Single(closer.Seen));
			}
			Assert.True(visit);
		}

		// The customer screen's 入院 registers the shown pet's stay (pet hotel) on the reception screen, which
		// reads the pet from w.ac's table.
		[Fact]
		public void CustomerHospButtonAddsThePetsStay()
		{
			MDIParentStart main = ChildScreenTests.Started();
			Reflect.Click(main.childFormHome, "btn_cust_Click");
			Exception stop = Assert.ThrowsAny<Exception>(() => Reflect.Click(main.childFormCustInfo, "HospButton_Click"));
			Assert.IsType<TypeInitializationException>(stop.InnerException);
		}
	}
}
