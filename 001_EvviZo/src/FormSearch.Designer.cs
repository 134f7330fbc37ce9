using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
namespace EvviZo
{
	[DesignerGenerated]
	public partial class FormSearch : Form
	{
		[DebuggerNonUserCode]
		protected override void Dispose(bool disposing)
		{
			try
			{
				if (disposing && components != null)
				{
					components.Dispose();
				}
			}
			finally
			{
				base.Dispose(disposing);
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual Button ButtonReturn_Left
		{
			get
			{
				Button result = this._btn_home;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				MouseEventHandler value2 = ButtonReturn_MouseMove;
				EventHandler value3 = ButtonReturn_MouseLeave;
				EventHandler value4 = ButtonReturn_Click;
				Button btn_home = this._btn_home;
				if (btn_home != null)
				{
					btn_home.MouseMove -= value2;
					btn_home.MouseLeave -= value3;
					btn_home.Click -= value4;
				}
				this._btn_home = value;
				btn_home = this._btn_home;
				if (btn_home != null)
				{
					btn_home.MouseMove += value2;
					btn_home.MouseLeave += value3;
					btn_home.Click += value4;
				}
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual Button ButtonSearch_Simple
		{
			get
			{
				Button result = this._btn_search_simple;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = ButtonSearch_Simple_Click;
				Button btn_search_simple = this._btn_search_simple;
				if (btn_search_simple != null)
				{
					btn_search_simple.Click -= value2;
				}
				this._btn_search_simple = value;
				btn_search_simple = this._btn_search_simple;
				if (btn_search_simple != null)
				{
					btn_search_simple.Click += value2;
				}
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual TextBox TextBoxSearchWord_Simple
		{
			get
			{
				TextBox result = this._tbx_searchword_simple;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = TextBoxSearchWord_Simple_TextChanged;
				KeyPressEventHandler value3 = TextBoxSearchWord_Simple_KeyPress;
				TextBox tbx_searchword_simple = this._tbx_searchword_simple;
				if (tbx_searchword_simple != null)
				{
					tbx_searchword_simple.TextChanged -= value2;
					tbx_searchword_simple.KeyPress -= value3;
				}
				this._tbx_searchword_simple = value;
				tbx_searchword_simple = this._tbx_searchword_simple;
				if (tbx_searchword_simple != null)
				{
					tbx_searchword_simple.TextChanged += value2;
					tbx_searchword_simple.KeyPress += value3;
				}
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual Label LabelSearchWord
		{
			get
			{
				Label result = this._Label1;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label1 = value;
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual CheckBox CheckboxSex
		{
			get
			{
				CheckBox result = this._cbx_sex;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = CheckboxesChanged;
				CheckBox cbx_sex = this._cbx_sex;
				if (cbx_sex != null)
				{
					cbx_sex.Click -= value2;
				}
				this._cbx_sex = value;
				cbx_sex = this._cbx_sex;
				if (cbx_sex != null)
				{
					cbx_sex.Click += value2;
				}
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual CheckBox CheckboxHedgeNo
		{
			get
			{
				CheckBox result = this._cbx_hedge_no;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = CheckboxesChanged;
				CheckBox cbx_hedge_no = this._cbx_hedge_no;
				if (cbx_hedge_no != null)
				{
					cbx_hedge_no.Click -= value2;
				}
				this._cbx_hedge_no = value;
				cbx_hedge_no = this._cbx_hedge_no;
				if (cbx_hedge_no != null)
				{
					cbx_hedge_no.Click += value2;
				}
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual CheckBox CheckBox1
		{
			get
			{
				CheckBox result = this._cbx_custmemo;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = CheckboxesChanged;
				CheckBox cbx_custmemo = this._cbx_custmemo;
				if (cbx_custmemo != null)
				{
					cbx_custmemo.Click -= value2;
				}
				this._cbx_custmemo = value;
				cbx_custmemo = this._cbx_custmemo;
				if (cbx_custmemo != null)
				{
					cbx_custmemo.Click += value2;
				}
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual CheckBox CheckboxPetmemo
		{
			get
			{
				CheckBox result = this._cbx_petmemo;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = CheckboxesChanged;
				CheckBox cbx_petmemo = this._cbx_petmemo;
				if (cbx_petmemo != null)
				{
					cbx_petmemo.Click -= value2;
				}
				this._cbx_petmemo = value;
				cbx_petmemo = this._cbx_petmemo;
				if (cbx_petmemo != null)
				{
					cbx_petmemo.Click += value2;
				}
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual CheckBox CheckboxBreed
		{
			get
			{
				CheckBox result = this._cbx_breed;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = CheckboxesChanged;
				CheckBox cbx_breed = this._cbx_breed;
				if (cbx_breed != null)
				{
					cbx_breed.Click -= value2;
				}
				this._cbx_breed = value;
				cbx_breed = this._cbx_breed;
				if (cbx_breed != null)
				{
					cbx_breed.Click += value2;
				}
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual CheckBox CheckboxTel
		{
			get
			{
				CheckBox result = this._cbx_tel;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = CheckboxTels_CheckedChanged;
				EventHandler value3 = CheckboxesChanged;
				CheckBox cbx_tel = this._cbx_tel;
				if (cbx_tel != null)
				{
					cbx_tel.CheckedChanged -= value2;
					cbx_tel.Click -= value3;
				}
				this._cbx_tel = value;
				cbx_tel = this._cbx_tel;
				if (cbx_tel != null)
				{
					cbx_tel.CheckedChanged += value2;
					cbx_tel.Click += value3;
				}
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual CheckBox CheckboxMicroChipId
		{
			get
			{
				CheckBox result = this._cbx_microchipid;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = CheckboxesChanged;
				CheckBox cbx_microchipid = this._cbx_microchipid;
				if (cbx_microchipid != null)
				{
					cbx_microchipid.Click -= value2;
				}
				this._cbx_microchipid = value;
				cbx_microchipid = this._cbx_microchipid;
				if (cbx_microchipid != null)
				{
					cbx_microchipid.Click += value2;
				}
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual CheckBox CheckboxKind
		{
			get
			{
				CheckBox result = this._cbx_kind;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = CheckboxesChanged;
				CheckBox cbx_kind = this._cbx_kind;
				if (cbx_kind != null)
				{
					cbx_kind.Click -= value2;
				}
				this._cbx_kind = value;
				cbx_kind = this._cbx_kind;
				if (cbx_kind != null)
				{
					cbx_kind.Click += value2;
				}
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual CheckBox CheckboxAddress
		{
			get
			{
				CheckBox result = this._cbx_address;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = CheckboxesChanged;
				CheckBox cbx_address = this._cbx_address;
				if (cbx_address != null)
				{
					cbx_address.Click -= value2;
				}
				this._cbx_address = value;
				cbx_address = this._cbx_address;
				if (cbx_address != null)
				{
					cbx_address.Click += value2;
				}
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual CheckBox CheckBox13
		{
			get
			{
				CheckBox result = this._cbx_rabies_no;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = CheckboxesChanged;
				CheckBox cbx_rabies_no = this._cbx_rabies_no;
				if (cbx_rabies_no != null)
				{
					cbx_rabies_no.Click -= value2;
				}
				this._cbx_rabies_no = value;
				cbx_rabies_no = this._cbx_rabies_no;
				if (cbx_rabies_no != null)
				{
					cbx_rabies_no.Click += value2;
				}
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual CheckBox CheckboxPetname
		{
			get
			{
				CheckBox result = this._cbx_petname;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = CheckboxesChanged;
				CheckBox cbx_petname = this._cbx_petname;
				if (cbx_petname != null)
				{
					cbx_petname.Click -= value2;
				}
				this._cbx_petname = value;
				cbx_petname = this._cbx_petname;
				if (cbx_petname != null)
				{
					cbx_petname.Click += value2;
				}
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual CheckBox CheckboxCustname
		{
			get
			{
				CheckBox result = this._cbx_custname;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = CheckboxesChanged;
				CheckBox cbx_custname = this._cbx_custname;
				if (cbx_custname != null)
				{
					cbx_custname.Click -= value2;
				}
				this._cbx_custname = value;
				cbx_custname = this._cbx_custname;
				if (cbx_custname != null)
				{
					cbx_custname.Click += value2;
				}
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual CheckBox CheckboxKarteno
		{
			get
			{
				CheckBox result = this._cbx_karte_no;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = CheckboxesChanged;
				CheckBox cbx_karte_no = this._cbx_karte_no;
				if (cbx_karte_no != null)
				{
					cbx_karte_no.Click -= value2;
				}
				this._cbx_karte_no = value;
				cbx_karte_no = this._cbx_karte_no;
				if (cbx_karte_no != null)
				{
					cbx_karte_no.Click += value2;
				}
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual CheckBox CheckBoxCustomerNo
		{
			get
			{
				CheckBox result = this._cbx_customer_no;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = CheckboxesChanged;
				CheckBox cbx_customer_no = this._cbx_customer_no;
				if (cbx_customer_no != null)
				{
					cbx_customer_no.Click -= value2;
				}
				this._cbx_customer_no = value;
				cbx_customer_no = this._cbx_customer_no;
				if (cbx_customer_no != null)
				{
					cbx_customer_no.Click += value2;
				}
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual Label LabelCaptionCheckboxenOnOff
		{
			get
			{
				Label result = this._Label2;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label2 = value;
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual Button ButtonEnablecheckboxes
		{
			get
			{
				Button result = this._btn_enable_checkboxes;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = ButtonEnablecheckboxes_Click;
				Button btn_enable_checkboxes = this._btn_enable_checkboxes;
				if (btn_enable_checkboxes != null)
				{
					btn_enable_checkboxes.Click -= value2;
				}
				this._btn_enable_checkboxes = value;
				btn_enable_checkboxes = this._btn_enable_checkboxes;
				if (btn_enable_checkboxes != null)
				{
					btn_enable_checkboxes.Click += value2;
				}
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual Panel PanelCheckboxes
		{
			get
			{
				Panel result = this._pnl_checkboxes;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._pnl_checkboxes = value;
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual Button ButtonReserveAtLeftTabArea
		{
			get
			{
				Button result = this._btn_reserve_lefttab;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				MouseEventHandler value2 = LefttabArea_MouseMove;
				EventHandler value3 = LefttabArea_MouseLeave;
				EventHandler value4 = LefttabArea_simple_Click;
				Button btn_reserve_lefttab = this._btn_reserve_lefttab;
				if (btn_reserve_lefttab != null)
				{
					btn_reserve_lefttab.MouseMove -= value2;
					btn_reserve_lefttab.MouseLeave -= value3;
					btn_reserve_lefttab.Click -= value4;
				}
				this._btn_reserve_lefttab = value;
				btn_reserve_lefttab = this._btn_reserve_lefttab;
				if (btn_reserve_lefttab != null)
				{
					btn_reserve_lefttab.MouseMove += value2;
					btn_reserve_lefttab.MouseLeave += value3;
					btn_reserve_lefttab.Click += value4;
				}
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual Button ButtonReceptionAtLeftButtonArea
		{
			get
			{
				Button result = this._btn_reception_lefttab;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				MouseEventHandler value2 = LefttabArea_MouseMove;
				EventHandler value3 = LefttabArea_MouseLeave;
				EventHandler value4 = LefttabArea_Reception_Click;
				Button btn_reception_lefttab = this._btn_reception_lefttab;
				if (btn_reception_lefttab != null)
				{
					btn_reception_lefttab.MouseMove -= value2;
					btn_reception_lefttab.MouseLeave -= value3;
					btn_reception_lefttab.Click -= value4;
				}
				this._btn_reception_lefttab = value;
				btn_reception_lefttab = this._btn_reception_lefttab;
				if (btn_reception_lefttab != null)
				{
					btn_reception_lefttab.MouseMove += value2;
					btn_reception_lefttab.MouseLeave += value3;
					btn_reception_lefttab.Click += value4;
				}
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual Button ButtonCustinfoAtLeftTabArea
		{
			get
			{
				Button result = this._btn_custinfo_lefttab;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				MouseEventHandler value2 = LefttabArea_MouseMove;
				EventHandler value3 = LefttabArea_MouseLeave;
				EventHandler value4 = LefttabArea_Custinfo_Click;
				Button btn_custinfo_lefttab = this._btn_custinfo_lefttab;
				if (btn_custinfo_lefttab != null)
				{
					btn_custinfo_lefttab.MouseMove -= value2;
					btn_custinfo_lefttab.MouseLeave -= value3;
					btn_custinfo_lefttab.Click -= value4;
				}
				this._btn_custinfo_lefttab = value;
				btn_custinfo_lefttab = this._btn_custinfo_lefttab;
				if (btn_custinfo_lefttab != null)
				{
					btn_custinfo_lefttab.MouseMove += value2;
					btn_custinfo_lefttab.MouseLeave += value3;
					btn_custinfo_lefttab.Click += value4;
				}
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual Button ButtonSearchAtLeftTabArea
		{
			get
			{
				Button result = this._btn_search_lefttab;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				MouseEventHandler value2 = LefttabArea_MouseMove;
				EventHandler value3 = LefttabArea_MouseLeave;
				Button btn_search_lefttab = this._btn_search_lefttab;
				if (btn_search_lefttab != null)
				{
					btn_search_lefttab.MouseMove -= value2;
					btn_search_lefttab.MouseLeave -= value3;
				}
				this._btn_search_lefttab = value;
				btn_search_lefttab = this._btn_search_lefttab;
				if (btn_search_lefttab != null)
				{
					btn_search_lefttab.MouseMove += value2;
					btn_search_lefttab.MouseLeave += value3;
				}
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual TextBox TextBox9
		{
			get
			{
				TextBox result = this._tbx_specified_word_1;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				KeyPressEventHandler value2 = TextBoxSpecifiedWord_KeyPress;
				TextBox tbx_specified_word_ = this._tbx_specified_word_1;
				if (tbx_specified_word_ != null)
				{
					tbx_specified_word_.KeyPress -= value2;
				}
				this._tbx_specified_word_1 = value;
				tbx_specified_word_ = this._tbx_specified_word_1;
				if (tbx_specified_word_ != null)
				{
					tbx_specified_word_.KeyPress += value2;
				}
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual Label LabelSpecifiedCondition1
		{
			get
			{
				Label result = this._lbl_specified_cap_1;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_specified_cap_1 = value;
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual Button ButtonClearSpecified
		{
			get
			{
				Button result = this._btn_clear_specified;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = ButtonClearSpecified_Click;
				Button btn_clear_specified = this._btn_clear_specified;
				if (btn_clear_specified != null)
				{
					btn_clear_specified.Click -= value2;
				}
				this._btn_clear_specified = value;
				btn_clear_specified = this._btn_clear_specified;
				if (btn_clear_specified != null)
				{
					btn_clear_specified.Click += value2;
				}
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual Button ButtonSearchSpecified
		{
			get
			{
				Button result = this._btn_search_specified;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = ButtonSearchSpecified_Click;
				Button btn_search_specified = this._btn_search_specified;
				if (btn_search_specified != null)
				{
					btn_search_specified.Click -= value2;
				}
				this._btn_search_specified = value;
				btn_search_specified = this._btn_search_specified;
				if (btn_search_specified != null)
				{
					btn_search_specified.Click += value2;
				}
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual Label LabelInfo
		{
			get
			{
				Label result = this._lbl_info;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_info = value;
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual TextBox TextBoxSearchWord_Specified
		{
			get
			{
				TextBox result = this._tbx_searchword_sp;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				KeyPressEventHandler value2 = TextBoxSearchWord_Specified_KeyPress;
				EventHandler value3 = TextBoxSearchWord_Specified_TextChanged;
				EventHandler value4 = TextBoxSearchWord_Specified_Leave;
				EventHandler value5 = TextBoxSearchWord_Specified_Enter;
				TextBox tbx_searchword_sp = this._tbx_searchword_sp;
				if (tbx_searchword_sp != null)
				{
					tbx_searchword_sp.KeyPress -= value2;
					tbx_searchword_sp.TextChanged -= value3;
					tbx_searchword_sp.Leave -= value4;
					tbx_searchword_sp.Enter -= value5;
				}
				this._tbx_searchword_sp = value;
				tbx_searchword_sp = this._tbx_searchword_sp;
				if (tbx_searchword_sp != null)
				{
					tbx_searchword_sp.KeyPress += value2;
					tbx_searchword_sp.TextChanged += value3;
					tbx_searchword_sp.Leave += value4;
					tbx_searchword_sp.Enter += value5;
				}
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual Label Label12
		{
			get
			{
				Label result = this._Label12;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label12 = value;
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual Button ButtonSearchTabPage2
		{
			get
			{
				Button result = this._btn_search2;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = ButtonSearch_Simple_Click;
				Button btn_search = this._btn_search2;
				if (btn_search != null)
				{
					btn_search.Click -= value2;
				}
				this._btn_search2 = value;
				btn_search = this._btn_search2;
				if (btn_search != null)
				{
					btn_search.Click += value2;
				}
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual Label Label13
		{
			get
			{
				Label result = this._Label13;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label13 = value;
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual TextBox TextBox3
		{
			get
			{
				TextBox result = this._tbx_user2date;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				KeyPressEventHandler value2 = TextBox3_KeyPress;
				EventHandler value3 = TextBox3_Leave;
				EventHandler value4 = TextBox3_enter;
				TextBox tbx_user2date = this._tbx_user2date;
				if (tbx_user2date != null)
				{
					tbx_user2date.KeyPress -= value2;
					tbx_user2date.Leave -= value3;
					tbx_user2date.Enter -= value4;
				}
				this._tbx_user2date = value;
				tbx_user2date = this._tbx_user2date;
				if (tbx_user2date != null)
				{
					tbx_user2date.KeyPress += value2;
					tbx_user2date.Leave += value3;
					tbx_user2date.Enter += value4;
				}
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual TextBox TextBox4
		{
			get
			{
				TextBox result = this._tbx_user2;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				KeyPressEventHandler value2 = TextBox4_KeyPress;
				EventHandler value3 = TextBox4_Leave;
				EventHandler value4 = TextBox4_enter;
				TextBox tbx_user = this._tbx_user2;
				if (tbx_user != null)
				{
					tbx_user.KeyPress -= value2;
					tbx_user.Leave -= value3;
					tbx_user.Enter -= value4;
				}
				this._tbx_user2 = value;
				tbx_user = this._tbx_user2;
				if (tbx_user != null)
				{
					tbx_user.KeyPress += value2;
					tbx_user.Leave += value3;
					tbx_user.Enter += value4;
				}
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual TextBox TextBox1
		{
			get
			{
				TextBox result = this._tbx_user1date;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				KeyPressEventHandler value2 = TextBox1_KeyPress;
				EventHandler value3 = TextBox1_Leave;
				EventHandler value4 = TextBox1_enter;
				TextBox tbx_user1date = this._tbx_user1date;
				if (tbx_user1date != null)
				{
					tbx_user1date.KeyPress -= value2;
					tbx_user1date.Leave -= value3;
					tbx_user1date.Enter -= value4;
				}
				this._tbx_user1date = value;
				tbx_user1date = this._tbx_user1date;
				if (tbx_user1date != null)
				{
					tbx_user1date.KeyPress += value2;
					tbx_user1date.Leave += value3;
					tbx_user1date.Enter += value4;
				}
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual TextBox TextBox2
		{
			get
			{
				TextBox result = this._tbx_user1;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				KeyPressEventHandler value2 = TextBox2_KeyPress;
				EventHandler value3 = TextBox2_Leave;
				EventHandler value4 = TextBox2_enter;
				TextBox tbx_user = this._tbx_user1;
				if (tbx_user != null)
				{
					tbx_user.KeyPress -= value2;
					tbx_user.Leave -= value3;
					tbx_user.Enter -= value4;
				}
				this._tbx_user1 = value;
				tbx_user = this._tbx_user1;
				if (tbx_user != null)
				{
					tbx_user.KeyPress += value2;
					tbx_user.Leave += value3;
					tbx_user.Enter += value4;
				}
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual TextBox TextBoxCustLastVisit
		{
			get
			{
				TextBox result = this._tbx_cust_lastvisit;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				KeyPressEventHandler value2 = TextBoxCustLastVisit_KeyPress;
				EventHandler value3 = TextBoxCustLastVisit_Leave;
				EventHandler value4 = TextBoxCustLastVisit_Enter;
				TextBox tbx_cust_lastvisit = this._tbx_cust_lastvisit;
				if (tbx_cust_lastvisit != null)
				{
					tbx_cust_lastvisit.KeyPress -= value2;
					tbx_cust_lastvisit.Leave -= value3;
					tbx_cust_lastvisit.Enter -= value4;
				}
				this._tbx_cust_lastvisit = value;
				tbx_cust_lastvisit = this._tbx_cust_lastvisit;
				if (tbx_cust_lastvisit != null)
				{
					tbx_cust_lastvisit.KeyPress += value2;
					tbx_cust_lastvisit.Leave += value3;
					tbx_cust_lastvisit.Enter += value4;
				}
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual TextBox TextBoxPetFirstVisit
		{
			get
			{
				TextBox result = this._tbx_pet_firstvisit;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				KeyPressEventHandler value2 = TextBoxPetFirstVisit_KeyPress;
				EventHandler value3 = TextBoxPetFirstVisit_Leave;
				EventHandler value4 = TextBoxPetFirstVisit_Enter;
				TextBox tbx_pet_firstvisit = this._tbx_pet_firstvisit;
				if (tbx_pet_firstvisit != null)
				{
					tbx_pet_firstvisit.KeyPress -= value2;
					tbx_pet_firstvisit.Leave -= value3;
					tbx_pet_firstvisit.Enter -= value4;
				}
				this._tbx_pet_firstvisit = value;
				tbx_pet_firstvisit = this._tbx_pet_firstvisit;
				if (tbx_pet_firstvisit != null)
				{
					tbx_pet_firstvisit.KeyPress += value2;
					tbx_pet_firstvisit.Leave += value3;
					tbx_pet_firstvisit.Enter += value4;
				}
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual TextBox TextBoxCustType
		{
			get
			{
				TextBox result = this._tbx_custtype;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				KeyPressEventHandler value2 = TextBoxCustType_KeyPress;
				EventHandler value3 = TextBoxCustType_Leave;
				EventHandler value4 = TextBoxCustType_Enter;
				TextBox tbx_custtype = this._tbx_custtype;
				if (tbx_custtype != null)
				{
					tbx_custtype.KeyPress -= value2;
					tbx_custtype.Leave -= value3;
					tbx_custtype.Enter -= value4;
				}
				this._tbx_custtype = value;
				tbx_custtype = this._tbx_custtype;
				if (tbx_custtype != null)
				{
					tbx_custtype.KeyPress += value2;
					tbx_custtype.Leave += value3;
					tbx_custtype.Enter += value4;
				}
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual Label Label9
		{
			get
			{
				Label result = this._lbl_user2date;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_user2date = value;
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual Label Label8
		{
			get
			{
				Label result = this._lbl_user2;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_user2 = value;
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual Label Label11
		{
			get
			{
				Label result = this._lbl_user1date;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_user1date = value;
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual Label Label10
		{
			get
			{
				Label result = this._lbl_user1;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_user1 = value;
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual Label Label15
		{
			get
			{
				Label result = this._Label15;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label15 = value;
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual Label Label16
		{
			get
			{
				Label result = this._Label16;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label16 = value;
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual Label Label14
		{
			get
			{
				Label result = this._Label14;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label14 = value;
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual Button ButtonClearForTabPage3
		{
			get
			{
				Button result = this._btn_clear_sp;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = ButtonClearForTabPage3_Click;
				Button btn_clear_sp = this._btn_clear_sp;
				if (btn_clear_sp != null)
				{
					btn_clear_sp.Click -= value2;
				}
				this._btn_clear_sp = value;
				btn_clear_sp = this._btn_clear_sp;
				if (btn_clear_sp != null)
				{
					btn_clear_sp.Click += value2;
				}
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual Button ButtonSearchForTabPage3
		{
			get
			{
				Button result = this._btn_search_sp;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = ButtonSearchForTabPage3_Click;
				Button btn_search_sp = this._btn_search_sp;
				if (btn_search_sp != null)
				{
					btn_search_sp.Click -= value2;
				}
				this._btn_search_sp = value;
				btn_search_sp = this._btn_search_sp;
				if (btn_search_sp != null)
				{
					btn_search_sp.Click += value2;
				}
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual C1.Win.C1Command.C1DockingTab Tab
		{
			get
			{
				C1.Win.C1Command.C1DockingTab result = this._C1DockingTab1;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = Tab_SelectedIndexChanged;
				C1.Win.C1Command.SelectedIndexChangingEventHandler value3 = ChangingTab;
				C1.Win.C1Command.C1DockingTab c1DockingTab = this._C1DockingTab1;
				if (c1DockingTab != null)
				{
					c1DockingTab.SelectedIndexChanged -= value2;
					c1DockingTab.SelectedIndexChanging -= value3;
				}
				this._C1DockingTab1 = value;
				c1DockingTab = this._C1DockingTab1;
				if (c1DockingTab != null)
				{
					c1DockingTab.SelectedIndexChanged += value2;
					c1DockingTab.SelectedIndexChanging += value3;
				}
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual C1.Win.C1Command.C1DockingTabPage Tabpage1
		{
			get
			{
				C1.Win.C1Command.C1DockingTabPage result = this._C1DockingTabPage1;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._C1DockingTabPage1 = value;
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual C1.Win.C1Command.C1DockingTabPage Tabpage2
		{
			get
			{
				C1.Win.C1Command.C1DockingTabPage result = this._C1DockingTabPage2;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._C1DockingTabPage2 = value;
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual C1.Win.C1Command.C1DockingTabPage Tabpage3
		{
			get
			{
				C1.Win.C1Command.C1DockingTabPage result = this._C1DockingTabPage3;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._C1DockingTabPage3 = value;
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual C1.Win.C1SuperTooltip.C1SuperTooltip C1SuperTooltip1
		{
			get
			{
				C1.Win.C1SuperTooltip.C1SuperTooltip result = this._C1SuperTooltip1;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				C1.Win.C1SuperTooltip.PopupEventHandler value2 = C1SuperTooltip1_Popup;
				C1.Win.C1SuperTooltip.C1SuperTooltip c1SuperTooltip = this._C1SuperTooltip1;
				if (c1SuperTooltip != null)
				{
					c1SuperTooltip.Popup -= value2;
				}
				this._C1SuperTooltip1 = value;
				c1SuperTooltip = this._C1SuperTooltip1;
				if (c1SuperTooltip != null)
				{
					c1SuperTooltip.Popup += value2;
				}
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual GroupBox GroupDbRegist
		{
			get
			{
				GroupBox result = this._gbx_db_regist;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._gbx_db_regist = value;
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual Button ButtonDbRegist
		{
			get
			{
				Button result = this._btn_db_regist;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = ButtonDbRegist_Click;
				Button btn_db_regist = this._btn_db_regist;
				if (btn_db_regist != null)
				{
					btn_db_regist.Click -= value2;
				}
				this._btn_db_regist = value;
				btn_db_regist = this._btn_db_regist;
				if (btn_db_regist != null)
				{
					btn_db_regist.Click += value2;
				}
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual GroupBox GroupFileoutput
		{
			get
			{
				GroupBox result = this._gbx_fileoutput;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._gbx_fileoutput = value;
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual RadioButton RadiobuttonCsv
		{
			get
			{
				RadioButton result = this._rbtn_fileoutput_csv;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = RadiobuttonCsv_CheckedChanged;
				RadioButton rbtn_fileoutput_csv = this._rbtn_fileoutput_csv;
				if (rbtn_fileoutput_csv != null)
				{
					rbtn_fileoutput_csv.CheckedChanged -= value2;
				}
				this._rbtn_fileoutput_csv = value;
				rbtn_fileoutput_csv = this._rbtn_fileoutput_csv;
				if (rbtn_fileoutput_csv != null)
				{
					rbtn_fileoutput_csv.CheckedChanged += value2;
				}
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual Button ButtonFileoutput
		{
			get
			{
				Button result = this._btn_fileoutput;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = ButtonFileoutput_Click;
				Button btn_fileoutput = this._btn_fileoutput;
				if (btn_fileoutput != null)
				{
					btn_fileoutput.Click -= value2;
				}
				this._btn_fileoutput = value;
				btn_fileoutput = this._btn_fileoutput;
				if (btn_fileoutput != null)
				{
					btn_fileoutput.Click += value2;
				}
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual RadioButton rbtn_fileoutput_xls
		{
			get
			{
				RadioButton result = this._rbtn_fileoutput_xls;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = RadiobuttonXls_CheckedChanged;
				RadioButton rbtn_fileoutput_xls = this._rbtn_fileoutput_xls;
				if (rbtn_fileoutput_xls != null)
				{
					rbtn_fileoutput_xls.CheckedChanged -= value2;
				}
				this._rbtn_fileoutput_xls = value;
				rbtn_fileoutput_xls = this._rbtn_fileoutput_xls;
				if (rbtn_fileoutput_xls != null)
				{
					rbtn_fileoutput_xls.CheckedChanged += value2;
				}
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual Label LabelXlsWarning
		{
			get
			{
				Label result = this._lbl_printsetting_warn;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_printsetting_warn = value;
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual Panel Panel1
		{
			get
			{
				Panel result = this._Panel1;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Panel1 = value;
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual Label LabelXlsWarnToolTip
		{
			get
			{
				Label result = this._lbl_fileoutput_xls_warning;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_fileoutput_xls_warning = value;
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual Button ButtonBackFromSearchForm
		{
			get
			{
				Button result = this._btn_back;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				MouseEventHandler value2 = ButtonBack_MouseMove;
				EventHandler value3 = ButtonBack_MouseLeave;
				EventHandler value4 = ButtonBack_Click;
				Button btn_back = this._btn_back;
				if (btn_back != null)
				{
					btn_back.MouseMove -= value2;
					btn_back.MouseLeave -= value3;
					btn_back.Click -= value4;
				}
				this._btn_back = value;
				btn_back = this._btn_back;
				if (btn_back != null)
				{
					btn_back.MouseMove += value2;
					btn_back.MouseLeave += value3;
					btn_back.Click += value4;
				}
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual Label Label7
		{
			get
			{
				Label result = this._lbl_title;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_title = value;
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual Panel PanelResult
		{
			get
			{
				Panel result = this._Panel2;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Panel2 = value;
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual C1.Win.C1FlexGrid.C1FlexGrid C1FlexGrid2
		{
			get
			{
				C1.Win.C1FlexGrid.C1FlexGrid result = this._c1fg_result;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				C1.Win.C1FlexGrid.OwnerDrawCellEventHandler value2 = FlexGridResult_OwnerDrawCell;
				PaintEventHandler value3 = FlexGridResult_Paint;
				C1.Win.C1FlexGrid.RangeEventHandler value4 = BeforeFlexGridScroll;
				PreviewKeyDownEventHandler value5 = OnPreKeyDown;
				C1.Win.C1FlexGrid.RowColEventHandler value6 = FlexGridExitCell;
				C1.Win.C1FlexGrid.RowColEventHandler value7 = FlexGridEnterCell;
				C1.Win.C1FlexGrid.C1FlexGrid c1fg_result = this._c1fg_result;
				if (c1fg_result != null)
				{
					c1fg_result.OwnerDrawCell -= value2;
					c1fg_result.Paint -= value3;
					c1fg_result.BeforeScroll -= value4;
					c1fg_result.PreviewKeyDown -= value5;
					c1fg_result.MouseLeaveCell -= value6;
					c1fg_result.MouseEnterCell -= value7;
				}
				this._c1fg_result = value;
				c1fg_result = this._c1fg_result;
				if (c1fg_result != null)
				{
					c1fg_result.OwnerDrawCell += value2;
					c1fg_result.Paint += value3;
					c1fg_result.BeforeScroll += value4;
					c1fg_result.PreviewKeyDown += value5;
					c1fg_result.MouseLeaveCell += value6;
					c1fg_result.MouseEnterCell += value7;
				}
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual Label LabelSearchCount
		{
			get
			{
				Label result = this._lbl_searchcount;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_searchcount = value;
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual Panel PanelCondition
		{
			get
			{
				Panel result = this._Panel3;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Panel3 = value;
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual Panel Panelspecified_1
		{
			get
			{
				Panel result = this._pnl_specified_1;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._pnl_specified_1 = value;
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual Button ButtonDelCond1
		{
			get
			{
				Button result = this._btn_specified_del_1;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = ButtonDelCond_Click;
				Button btn_specified_del_ = this._btn_specified_del_1;
				if (btn_specified_del_ != null)
				{
					btn_specified_del_.Click -= value2;
				}
				this._btn_specified_del_1 = value;
				btn_specified_del_ = this._btn_specified_del_1;
				if (btn_specified_del_ != null)
				{
					btn_specified_del_.Click += value2;
				}
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual Panel PanelSpecifiedAdder
		{
			get
			{
				Panel result = this._pnl_specified_add;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._pnl_specified_add = value;
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual Label LabelSpecifiedOpen
		{
			get
			{
				Label result = this._lbl_specified_open;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = LabelSpecifiedOpen_Click;
				Label lbl_specified_open = this._lbl_specified_open;
				if (lbl_specified_open != null)
				{
					lbl_specified_open.Click -= value2;
				}
				this._lbl_specified_open = value;
				lbl_specified_open = this._lbl_specified_open;
				if (lbl_specified_open != null)
				{
					lbl_specified_open.Click += value2;
				}
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual Label Label18
		{
			get
			{
				Label result = this._lbl_specified_open_cap;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = LabelSpecifiedOpen_Click;
				Label lbl_specified_open_cap = this._lbl_specified_open_cap;
				if (lbl_specified_open_cap != null)
				{
					lbl_specified_open_cap.Click -= value2;
				}
				this._lbl_specified_open_cap = value;
				lbl_specified_open_cap = this._lbl_specified_open_cap;
				if (lbl_specified_open_cap != null)
				{
					lbl_specified_open_cap.Click += value2;
				}
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual Button ButtonSpecifiedFrequence2
		{
			get
			{
				Button result = this._btn_specified_freq2;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = Button20_Click;
				Button btn_specified_freq = this._btn_specified_freq2;
				if (btn_specified_freq != null)
				{
					btn_specified_freq.Click -= value2;
				}
				this._btn_specified_freq2 = value;
				btn_specified_freq = this._btn_specified_freq2;
				if (btn_specified_freq != null)
				{
					btn_specified_freq.Click += value2;
				}
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual Button ButtonSpecifiedFrequence1
		{
			get
			{
				Button result = this._btn_specified_freq1;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = Button19_Click;
				Button btn_specified_freq = this._btn_specified_freq1;
				if (btn_specified_freq != null)
				{
					btn_specified_freq.Click -= value2;
				}
				this._btn_specified_freq1 = value;
				btn_specified_freq = this._btn_specified_freq1;
				if (btn_specified_freq != null)
				{
					btn_specified_freq.Click += value2;
				}
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual FlowLayoutPanel FlowLayoutPanel1
		{
			get
			{
				FlowLayoutPanel result = this._FlowLayoutPanel1;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._FlowLayoutPanel1 = value;
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual Panel Panelspecified_2
		{
			get
			{
				Panel result = this._pnl_specified_2;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._pnl_specified_2 = value;
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual Button Button9
		{
			get
			{
				Button result = this._btn_specified_del_2;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = ButtonDelCond_Click;
				Button btn_specified_del_ = this._btn_specified_del_2;
				if (btn_specified_del_ != null)
				{
					btn_specified_del_.Click -= value2;
				}
				this._btn_specified_del_2 = value;
				btn_specified_del_ = this._btn_specified_del_2;
				if (btn_specified_del_ != null)
				{
					btn_specified_del_.Click += value2;
				}
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual TextBox TextBox8
		{
			get
			{
				TextBox result = this._tbx_specified_word_2;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				KeyPressEventHandler value2 = TextBoxSpecifiedWord_KeyPress;
				TextBox tbx_specified_word_ = this._tbx_specified_word_2;
				if (tbx_specified_word_ != null)
				{
					tbx_specified_word_.KeyPress -= value2;
				}
				this._tbx_specified_word_2 = value;
				tbx_specified_word_ = this._tbx_specified_word_2;
				if (tbx_specified_word_ != null)
				{
					tbx_specified_word_.KeyPress += value2;
				}
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual Label LabelSpecifiedCondition2
		{
			get
			{
				Label result = this._lbl_specified_cap_2;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_specified_cap_2 = value;
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual Panel Panelspecified_3
		{
			get
			{
				Panel result = this._pnl_specified_3;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._pnl_specified_3 = value;
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual Button ButtonDelCond3
		{
			get
			{
				Button result = this._btn_specified_del_3;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = ButtonDelCond_Click;
				Button btn_specified_del_ = this._btn_specified_del_3;
				if (btn_specified_del_ != null)
				{
					btn_specified_del_.Click -= value2;
				}
				this._btn_specified_del_3 = value;
				btn_specified_del_ = this._btn_specified_del_3;
				if (btn_specified_del_ != null)
				{
					btn_specified_del_.Click += value2;
				}
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual TextBox TextBox11
		{
			get
			{
				TextBox result = this._tbx_specified_word_3;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				KeyPressEventHandler value2 = TextBoxSpecifiedWord_KeyPress;
				TextBox tbx_specified_word_ = this._tbx_specified_word_3;
				if (tbx_specified_word_ != null)
				{
					tbx_specified_word_.KeyPress -= value2;
				}
				this._tbx_specified_word_3 = value;
				tbx_specified_word_ = this._tbx_specified_word_3;
				if (tbx_specified_word_ != null)
				{
					tbx_specified_word_.KeyPress += value2;
				}
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual Label LabelSpecifiedCondition3
		{
			get
			{
				Label result = this._lbl_specified_cap_3;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_specified_cap_3 = value;
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual Panel Panelspecified_4
		{
			get
			{
				Panel result = this._pnl_specified_4;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._pnl_specified_4 = value;
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual Button ButtonDelCond4
		{
			get
			{
				Button result = this._btn_specified_del_4;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = ButtonDelCond_Click;
				Button btn_specified_del_ = this._btn_specified_del_4;
				if (btn_specified_del_ != null)
				{
					btn_specified_del_.Click -= value2;
				}
				this._btn_specified_del_4 = value;
				btn_specified_del_ = this._btn_specified_del_4;
				if (btn_specified_del_ != null)
				{
					btn_specified_del_.Click += value2;
				}
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual TextBox TextBox13
		{
			get
			{
				TextBox result = this._tbx_specified_word_4;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				KeyPressEventHandler value2 = TextBoxSpecifiedWord_KeyPress;
				TextBox tbx_specified_word_ = this._tbx_specified_word_4;
				if (tbx_specified_word_ != null)
				{
					tbx_specified_word_.KeyPress -= value2;
				}
				this._tbx_specified_word_4 = value;
				tbx_specified_word_ = this._tbx_specified_word_4;
				if (tbx_specified_word_ != null)
				{
					tbx_specified_word_.KeyPress += value2;
				}
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual Label LabelSpecifiedCondition4
		{
			get
			{
				Label result = this._lbl_specified_cap_4;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_specified_cap_4 = value;
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual Button ButtonRegisterCondition
		{
			get
			{
				Button result = this._btn_specified_regist_cond;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = ButtonRegisterCondition_Click;
				Button btn_specified_regist_cond = this._btn_specified_regist_cond;
				if (btn_specified_regist_cond != null)
				{
					btn_specified_regist_cond.Click -= value2;
				}
				this._btn_specified_regist_cond = value;
				btn_specified_regist_cond = this._btn_specified_regist_cond;
				if (btn_specified_regist_cond != null)
				{
					btn_specified_regist_cond.Click += value2;
				}
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual Label LabelMsgCondChange
		{
			get
			{
				Label result = this._lbl_msg_cond_change;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_msg_cond_change = value;
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual GroupBox GroupBox1
		{
			get
			{
				GroupBox result = this._GroupBox1;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._GroupBox1 = value;
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual Button ButtonDummy
		{
			get
			{
				Button result = this._btn_dummy;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._btn_dummy = value;
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual CheckBox GetWithoutHyphonTels
		{
			get
			{
				CheckBox result = this._cbx_tel_ignore_hyphon;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._cbx_tel_ignore_hyphon = value;
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual Label LabelTel2NoHyphonCapshion
		{
			get
			{
				Label result = this._lbl_tel_ignore_hyphon;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = Label1_Click;
				Label lbl_tel_ignore_hyphon = this._lbl_tel_ignore_hyphon;
				if (lbl_tel_ignore_hyphon != null)
				{
					lbl_tel_ignore_hyphon.Click -= value2;
				}
				this._lbl_tel_ignore_hyphon = value;
				lbl_tel_ignore_hyphon = this._lbl_tel_ignore_hyphon;
				if (lbl_tel_ignore_hyphon != null)
				{
					lbl_tel_ignore_hyphon.Click += value2;
				}
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual Label Label4
		{
			get
			{
				Label result = this._Label4;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label4 = value;
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual Label Label3
		{
			get
			{
				Label result = this._Label3;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label3 = value;
			}
		}

		[method: MethodImpl(MethodImplOptions.Synchronized)]
		internal virtual C1.Win.C1Sizer.C1SizerLight C1SizerLight1
		{
			get
			{
				C1.Win.C1Sizer.C1SizerLight result = this._C1SizerLight1;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._C1SizerLight1 = value;
			}
		}
	}
}
