using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Data;
using System.Windows.Forms;

namespace EvviZo
{
	public partial class DialogEkarteAccont
	{
		// Members the other pieces of the class call; each names its callers. Those that throw
		// NotSupportedException refuse the call.

		// DialogEkarteAccont_Load (Load): the spec sets.
		private void load_set_spec()
		{
			UserCtrlEkarteAccount.ShowSets(this.c1fg_specset);
		}

		// DialogEkarteAccont_Load, btn_ryokin_disp_type_Click (Load, the fee display type chosen) and the display type's radios: the fees picked shown again.
		private void DisplatContents()
		{
			this.output_element_by_selectget(this.ohRowsDisplatTax);
		}

		// DialogEkarteAccont_Load (Load, a stored spec): its diagnoses and onset dates in their boxes (the columns the last spec is read by).
		private void load_spec(int flag_transfer)
		{
			DataTable spec = UserCtrlEkarteAccount.ReadBySpecId(global::w.ac.TBL_SPEC, flag_transfer);
			if (spec.Rows.Count == 0)
			{
				return;
			}
			DataRow row = spec.Rows[0];
			UserCtrlEkarteAccount.SetDiagnoses(this.diagnosis_boxes(), new string[] { Conversions.ToString(row["diagnosis1"]), Conversions.ToString(row["diagnosis2"]) });
			this.tbx_onsetdate1_pf.Text = Conversions.ToString(row["onset_date1"]);
			this.tbx_onsetdate2_pf.Text = Conversions.ToString(row["onset_date2"]);
		}

		// DialogEkarteAccont_Load (Load, a stored spec): its details, in their pairs of rows (single_header).
		private void load_spec_detail(int flag_transfer)
		{
			this.c1fg_spec_detail.Rows.Count = this.c1fg_spec_detail.Rows.Fixed;
			UserCtrlEkarteAccount.AddSpecDetailRows(this.c1fg_spec_detail, UserCtrlEkarteAccount.ReadBySpecId(global::w.ac.TBL_SPEC_DETAIL, flag_transfer).Select());
			this.single_header(this.c1fg_spec_detail);
		}

		// load_retuner (Load): the settings an account works with, as the account screen (FormAccount.LoadMasterData) and the
		// sales entry (w.SalesEntryForm.LoadMasterData) read them: the spec account setting the details are drawn by, the insurances.
		private void input_load_common_data()
		{
			global::w.ClinicSettings.LoadSpecAccntSettingFromDB();
			global::w.ClinicSettings.LoadInsInfo();
			global::w.ClinicSettings.LoadInsPlan();
		}

		// load_retuner (Load): the karte's number and the pet's name, which the copy and the last spec hand on.
		private void load_karte_info()
		{
			this.lbl_karte_no.Text = this.ohKarteItem.aao;
			this.lbl_pet_name.Text = this.ohKarteItem.c;
		}

		// load_retuner (Load): each category button holds its category's number, which its MouseClick reads (as FormAccount's
		// category buttons do).
		private void load_returner_Event()
		{
			Button[] categories = { this.dbtn_consult_category1, this.dbtn_consult_category2, this.dbtn_consult_category3, this.dbtn_consult_category4, this.dbtn_consult_category5, this.dbtn_consult_category6, this.dbtn_consult_category7, this.dbtn_consult_category8 };
			for (int i = 0; i < categories.Length; i++)
			{
				categories[i].Tag = Conversions.ToString(i + 1);
			}
		}

		// load_retuner (Load): the fee and set lists as list grids (init_grid).
		private void load_returner_Eval()
		{
			this.init_grid(this.c1fg_contents);
			this.init_grid(this.c1fg_specset);
		}

		// btn_ok_Click (OK): a stored spec is saved only while no other computer holds its lock; else who holds it is told.
		private bool can_save_spec(int flag_transfer)
		{
			if (global::w.EtcFunction.LockSpec(flag_transfer))
			{
				return true;
			}
			global::w.EtcFunction.ShowLockingMsg(flag_transfer);
			return false;
		}

		// dbtn_consult_categories_MouseClick, input_element_by_selectget (a category, an item of its drop-down) and the search: the fees picked in the fee list, in their
		// order (as FormAccount's fee list shows them).
		private void output_element_by_selectget(DataRow[] rows)
		{
			UserCtrlEkarteAccount.ShowRows(this.c1fg_contents, rows, this.ohTableVFD);
		}

		// save_spec (OK): the spec holds details (the account screen and the sales entry refuse an account without any:
		// CheckDetailCount, ValidateHasItems); without any this save asks first.
		private bool is_input_complete()
		{
			return this.c1fg_spec_detail.Rows.Count > this.c1fg_spec_detail.Rows.Fixed;
		}

		// save_spec (OK): the onset dates entered are dates (the check their boxes have in the treatment pane and the
		// account screen); a wrong one is told and keeps the dialog open.
		private bool check_spec_input()
		{
			foreach (TextBox dateBox in new TextBox[] { this.tbx_onsetdate1_pf, this.tbx_onsetdate2_pf })
			{
				string err = "";
				if (dateBox.Text != "" && !global::w.EtcFunction.CheckDate(dateBox.Text, ref err))
				{
					MessageBox.Show(err, (string)global::g.kk.zct(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
					dateBox.Focus();
					return false;
				}
			}
			return true;
		}

		// save_spec (OK, after the checks): what a spec and its details write (the columns and statements of TBL_SPEC and
		// TBL_SPEC_DETAIL) no piece shows; the account screen's own save (FormAccount.SaveAccount) is left the same way.
		// save_spec shows the failure and the dialog stays open.
		private bool insert_spec()
		{
			throw new NotSupportedException("DialogEkarteAccont.insert_spec");
		}

		// c1fg_spec_detail_BeforeSort, btn_sort_spec_detail_Click (the sort button, and the column sort cancelled): the details in the order of their group (the
		// column the account screen sorts by), each detail kept with its note row.
		private void sort_spec_detail_rows()
		{
			UserCtrlEkarteAccount.SortDetailPairs(this.c1fg_spec_detail, (string)global::g.kk.yiw());
		}

		// The fee list's tool tip Popup: shown only over a fee, as the tool tips of the lists elsewhere.
		private void c1SuperTooltip1_Popup(object sender, C1.Win.C1SuperTooltip.PopupEventArgs e)
		{
			e.Cancel = this.c1fg_contents.MouseRow < this.c1fg_contents.Rows.Fixed;
		}

		// The details' tool tip Popup
		private void c1SuperTooltip2_Popup(object sender, C1.Win.C1SuperTooltip.PopupEventArgs e)
		{
			e.Cancel = this.c1fg_spec_detail.MouseRow < this.c1fg_spec_detail.Rows.Fixed;
		}
	}
}
