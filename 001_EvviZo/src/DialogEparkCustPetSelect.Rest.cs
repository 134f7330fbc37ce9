/*
 * Links an EPARK visitor either to a new customer with a new pet or to a pet of a customer who is
 * already registered. Page 1 chooses the path, and GoToPage performs every page switch by raising
 * mFlgIsEparkCustPetST_Comp only while the tab changes. Page 2 searches for free customer numbers
 * by formatting candidates and testing each with checkCustNoDiffer, checks name sizes and the
 * birthday, and bS writes the customer and the pet in one SQL transaction. Page 3 checks the typed
 * number and passes the first checked pet row to createInsertEparkCustPetST. Either save closes
 * the dialog with DialogResult.OK.
 */
using System;
using System.Data;
using System.Data.SqlClient;
using System.Drawing;
using System.Windows.Forms;
using C1.Win.C1FlexGrid;
using g;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using w;

namespace EvviZo
{
	public partial class DialogEparkCustPetSelect
	{
		// The birthday as it was when its box was entered.
		private string m_birthday_before = "";

		// The constructor's name for InitializeComponent.
		private void wde()
		{
			this.InitializeComponent();
		}

		// Load: the first page asks new customer or new pet.
		private void b1(object sender, EventArgs e)
		{
			// Each time the form loads it starts on the choice page with all four warnings hidden.
			this.TabControl1.SelectedTab = this.TabPage1;
			this.lbl_p2_warn_cust_no_digit.Visible = false;
			this.lbl_p3_warn_cust_no_notexist.Visible = false;
			this.lbl_warn_custnamesize.Visible = false;
			this.lbl_p2_warn_petnamesize.Visible = false;
		}

		// Shown
		private void bt(object sender, EventArgs e)
		{
			// Focus moves to the dummy button, so no input box has focus when the dialog first
			// appears.
			this.btn_dummy.Focus();
		}

		// The pages change only through these buttons (TabControl1_Selecting refuses the rest).
		private void GoToPage(TabPage page)
		{
			this.mFlgIsEparkCustPetST_Comp = true;
			this.TabControl1.SelectedTab = page;
			// The flag is cleared right after the switch, so later tab clicks by the user are
			// refused again.
			this.mFlgIsEparkCustPetST_Comp = false;
		}

		// New customer and pet
		private void bM(object sender, EventArgs e)
		{
			GoToPage(this.TabPage2);
			// The new customer page opens with the lowest free number already filled in.
			this.bN(sender, e);
		}

		// New pet of a registered customer
		private void bE(object sender, EventArgs e)
		{
			GoToPage(this.TabPage3);
			this.tbx_p3_cust_no.Focus();
		}

		private string FormatCustNo(int no)
		{
			// The format string is kk.abml() followed by the configured digit count, so the result
			// depends on the ClinicSettings.GetCustNoDigit setting.
			return no.ToString((string)kk.abml() + Conversions.ToString(ClinicSettings.GetCustNoDigit()));
		}

		// Customer numbers not yet used, from the typed start on (up to 20).
		private void ListBlankCustNos(int start)
		{
			this.lbx_p2_blank_customer_no.Items.Clear();
			// Scanning starts at 1 or higher and stops after 20 free numbers or 100000 candidates
			// past start; for start -5 it checks 1 through 99994.
			for (int no = Math.Max(start, 1); no < start + 100000 && this.lbx_p2_blank_customer_no.Items.Count < 20; no++)
			{
				string custNo = FormatCustNo(no);
				// A number for which checkCustNoDiffer returns false is treated as unused; bS and
				// bR read a true result as taken.
				if (!this.checkCustNoDiffer(custNo))
				{
					this.lbx_p2_blank_customer_no.Items.Add(custNo);
				}
			}
		}

		private void wX(object sender, EventArgs e)
		{
			int start;
			// Text that does not parse as a number starts the search at 1.
			ListBlankCustNos(int.TryParse(this.tbx_p2_blank_no_start.Text, out start) ? start : 1);
		}

		// Search again after the last number listed.
		private void w2(object sender, EventArgs e)
		{
			int last = 0;
			if (this.lbx_p2_blank_customer_no.Items.Count > 0)
			{
				// If the last item does not parse, last becomes 0 and the search restarts at 1, as
				// it does for an empty list.
				int.TryParse(Conversions.ToString(this.lbx_p2_blank_customer_no.Items[this.lbx_p2_blank_customer_no.Items.Count - 1]), out last);
			}
			ListBlankCustNos(last + 1);
		}

		// A chosen free number becomes the new customer's number.
		private void bA(object sender, EventArgs e)
		{
			if (this.lbx_p2_blank_customer_no.SelectedItem != null)
			{
				this.tbx_p2_cust_no.Text = Conversions.ToString(this.lbx_p2_blank_customer_no.SelectedItem);
			}
		}

		// The next free customer number.
		private void bN(object sender, EventArgs e)
		{
			// Candidates run from 1 to 999999, and the first free one wins; if none is free, both
			// boxes keep their text.
			for (int no = 1; no < 1000000; no++)
			{
				string custNo = FormatCustNo(no);
				if (!this.checkCustNoDiffer(custNo))
				{
					this.tbx_p2_cust_no.Text = custNo;
					this.lbl_next_cust_no.Text = custNo;
					return;
				}
			}
		}

		private void b0(object sender, EventArgs e)
		{
			string text = this.tbx_p2_cust_no.Text;
			// With 6 digits set, "123" shows the warning; an empty box never does.
			this.lbl_p2_warn_cust_no_digit.Visible = text != "" && text.Length != ClinicSettings.GetCustNoDigit();
		}

		private void g(object sender, KeyEventArgs e)
		{
			// Key-up events are forwarded unchanged to tbx_p2_cust_no_KeyUp.
			this.tbx_p2_cust_no_KeyUp(sender, e);
		}

		// The registered customer's number is checked.
		private void bR(object sender, EventArgs e)
		{
			this.tbx_p3_cust_no_Leave(sender, e);
			// The warning is evaluated after the Leave handler has run and shows only for a
			// non-empty number that checkCustNoDiffer reports as unused.
			this.lbl_p3_warn_cust_no_notexist.Visible = this.tbx_p3_cust_no.Text != "" && !this.checkCustNoDiffer(this.tbx_p3_cust_no.Text);
		}

		private void b2(object sender, EventArgs e)
		{
			// The limit applies to the byte size of family name and first name together, not to
			// their character count.
			this.lbl_warn_custnamesize.Visible = global::w.EtcFunction.GetByteSizeFromString(this.tbx_p2_cust_family_name.Text + this.tbx_p2_cust_first_name.Text) > ac.MAX_CUSTNAME;
		}

		private void bX(object sender, EventArgs e)
		{
			this.lbl_p2_warn_petnamesize.Visible = global::w.EtcFunction.GetByteSizeFromString(this.tbx_p2_pet_name.Text) > ac.MAX_PETNAME;
		}

		private void bV(object sender, EventArgs e)
		{
			// The text on entry is kept so bD can give it to showDate as the earlier value.
			this.m_birthday_before = this.tbx_p2_pet_birthday.Text;
		}

		private void bD(object sender, EventArgs e)
		{
			// The age is refreshed only when showDate returns true.
			if (this.showDate(this.tbx_p2_pet_birthday, this.m_birthday_before))
			{
				this.ShowPetAge();
			}
		}

		// The age box follows the birthday.
		private void ShowPetAge()
		{
			DateTime birthday;
			if (DateTime.TryParse(this.tbx_p2_pet_birthday.Text, out birthday))
			{
				string[] age = this.GetAgeAndMonth(birthday);
				// GetAgeAndMonth yields years and months; {"3","5"} displays as "3.5".
				this.tbx_p2_pet_age.Text = age[0] + "." + age[1];
			}
			else
			{
				this.tbx_p2_pet_age.Text = "";
			}
		}

		private void b3(object sender, EventArgs e)
		{
			TextBox tbx = this.tbx_p2_pet_birthday;
			// The calendar opens at the button's lower-left corner in screen coordinates and gets
			// the birthday box by reference.
			FormCalendar dlg = new FormCalendar(this.btn_p2_pet_calender.PointToScreen(new Point(0, this.btn_p2_pet_calender.Height)), ref tbx);
			dlg.ShowDialog(this);
		}

		/// <summary>
		/// New customer and pet: both are registered in one transaction.
		/// </summary>
		private void bS(object sender, EventArgs e)
		{
			// Any failed check returns silently, leaving the dialog open without a message.
			if (this.tbx_p2_cust_no.Text == "" || this.checkCustNoDiffer(this.tbx_p2_cust_no.Text) || this.lbl_warn_custnamesize.Visible || this.lbl_p2_warn_petnamesize.Visible || this.tbx_p2_pet_name.Text.Trim() == "")
			{
				return;
			}
			int age = 0;
			DateTime birthday;
			if (DateTime.TryParse(this.tbx_p2_pet_birthday.Text, out birthday))
			{
				// Only the year part is stored as the age, and an unparseable birthday stores 0.
				age = Conversions.ToInteger(this.GetAgeAndMonth(birthday)[0]);
			}
			using (SqlConnection con = new SqlConnection(ac.ConnectionString1))
			{
				con.Open();
				SqlCommand command = con.CreateCommand();
				command.Transaction = con.BeginTransaction();
				try
				{
					command.CommandText = this.createInsertSQLofCust(this.tbx_p2_cust_no.Text, this.tbx_p2_cust_family_name.Text, this.tbx_p2_cust_first_name.Text, this.tbx_p2_cust_email.Text, this.tbx_p2_cust_tel.Text);
					command.ExecuteNonQuery();
					// The pet insert uses the customer number converted to an integer, so "000123"
					// becomes 123.
					command.CommandText = this.makeInateInsertSQL(Conversions.ToInteger(this.tbx_p2_cust_no.Text), this.tbx_p2_pet_name.Text, this.cbbx_p2_pet_kind.Text, age, this.cbbx_p2_pet_sex.Text, this.tbx_p2_pet_birthday.Text);
					command.ExecuteNonQuery();
					command.Transaction.Commit();
				}
				catch (Exception ex)
				{
					// On failure both inserts are rolled back, the error is shown and the dialog
					// stays open.
					command.Transaction.Rollback();
					MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
					return;
				}
			}
			this.DialogResult = DialogResult.OK;
			this.Close();
		}

		/// <summary>
		/// Registered customer: the checked pet is put on the EPARK visitor.
		/// </summary>
		private void bO(object sender, EventArgs e)
		{
			C1FlexGrid grid = this.c1fg_p3_petlist;
			for (int r = grid.Rows.Fixed; r < grid.Rows.Count; r++)
			{
				// Rows are scanned from the first non-fixed row, and only the first checked row is
				// used.
				if (Conversions.ToBoolean(grid[r, (string)kk.ajqd()]))
				{
					if (this.createInsertEparkCustPetST(Conversions.ToInteger(grid[r, (string)kk.yha()])))
					{
						this.DialogResult = DialogResult.OK;
						this.Close();
					}
					// If createInsertEparkCustPetST returns false, the dialog stays open, and
					// later checked rows are not tried.
					return;
				}
			}
		}

		// A pet not yet registered is added for the EPARK visitor.
		private void bT(object sender, EventArgs e)
		{
			DialogEparkPetAdd dlg = new DialogEparkPetAdd(this.g_objMember, Conversions.ToInteger(this.g_objMember[(string)kk.agna()]), "", "", 0);
			if (dlg.ShowDialog(this) == DialogResult.OK)
			{
				// After the pet is added, bR runs again with the number box as sender, which
				// repeats the number check.
				this.bR(this.tbx_p3_cust_no, e);
			}
		}
	}
}
