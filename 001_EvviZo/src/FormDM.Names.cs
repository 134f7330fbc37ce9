/*
 * Maps the short and descriptive names that the form's logic uses onto the fields declared in
 * FormDM.Designer.cs and onto the form's state fields, so code written with either name reads and
 * writes the same storage. Each property is a plain get/set pass-through with no checks, copies or
 * side effects, and CalendarResultBox is the only member that is a field of its own. Setting one
 * of these replaces the underlying field itself. For example, assigning SearchList changes the
 * table that the print path copies.
 */
using System.Collections.Generic;
using System.Drawing;
using System.ComponentModel;
using System.Data;
using System.Windows.Forms;
using C1.Win.C1Command;
using C1.Win.C1FlexGrid;

namespace EvviZo
{
	/// <summary>
	/// The logic pieces of this class name the fields of FormDM.Designer.cs by their short
	/// names, in declaration order from components (nuh), skipping "off" and "out"; these properties join the two. CalendarResultBox, the
	/// scratch box FormCalendar fills (passed by ref), is a field of its own.
	/// </summary>
	public partial class FormDM
	{
		private IContainer nuh { get { return components; } set { components = value; } }
		private Button num { get { return _btn_back_from_saerchsetting; } set { _btn_back_from_saerchsetting = value; } }
		private Panel old { get { return _Panel16; } set { _Panel16 = value; } }
		private GroupBox one { get { return _GroupBox9; } set { _GroupBox9 = value; } }
		private CheckBox PetAdoptCheckBox { get { return _cbx_list_pet_adopt; } set { _cbx_list_pet_adopt = value; } }
		/// <summary>
		/// Every switch in the print code branches on this value: setup, title, heading, body text
		/// and both writers. If it changes between GetReportTitle and the writers during one print,
		/// the title comes from one type and the pages from another.
		/// </summary>
		private FormDM.DmType SelectedDmType { get { return _dmType; } set { _dmType = value; } }
		private int otr { get { return _targetIndex; } set { _targetIndex = value; } }
		private string ots { get { return _blankText; } set { _blankText = value; } }
		/// <summary>
		/// One table per DM type, stored in _table1 through _table15. User1 to User5 each keep a
		/// separate table rather than sharing one.
		/// </summary>
		private DataTable DmTableNormal { get { return _table1; } set { _table1 = value; } }
		private DataTable DmTableFilaria { get { return _table2; } set { _table2 = value; } }
		private DataTable DmTableVaccine { get { return _table3; } set { _table3 = value; } }
		private DataTable DmTableNomi { get { return _table4; } set { _table4 = value; } }
		private DataTable DmTableKyoken { get { return _table5; } set { _table5 = value; } }
		private DataTable DmTableKyokenIssueList { get { return _table6; } set { _table6 = value; } }
		private DataTable DmTablePetKind { get { return _table7; } set { _table7 = value; } }
		private DataTable DmTableUnpaid { get { return _table8; } set { _table8 = value; } }
		private DataTable DmTableUser1 { get { return _table9; } set { _table9 = value; } }
		private DataTable DmTableUser2 { get { return _table10; } set { _table10 = value; } }
		private DataTable DmTableUser3 { get { return _table11; } set { _table11 = value; } }
		private DataTable DmTableUser4 { get { return _table12; } set { _table12 = value; } }
		private DataTable DmTableUser5 { get { return _table13; } set { _table13 = value; } }
		private DataTable DmTableListCustNo { get { return _table14; } set { _table14 = value; } }
		private DataTable DmTableListKana { get { return _table15; } set { _table15 = value; } }
		private Button ActiveButton { get { return _activeButton; } set { _activeButton = value; } }
		private Label ouj { get { return _activeLabel; } set { _activeLabel = value; } }
		private Image ActiveButtonImage { get { return _image; } set { _image = value; } }
		private bool oul { get { return _flag; } set { _flag = value; } }
		private FormDM.FormHidingEventHandler oum { get { return FormHidingEvent; } set { FormHidingEvent = value; } }
		private string oun { get { return _workText1; } set { _workText1 = value; } }
		private FormCalendar CalendarForm { get { return _formCalendar; } set { _formCalendar = value; } }
		/// <summary>
		/// A real field and not a property because it is passed by ref to FormCalendar, and C#
		/// cannot pass a property by ref.
		/// </summary>
		private TextBox CalendarResultBox;
		private TextBox CalendarTargetBox { get { return _dateTextBox2; } set { _dateTextBox2 = value; } }
		/// <summary>
		/// DialogPrintSettingDm_End prints a copy of this table. The heading and body methods read
		/// its first row without checking the row count, so the table needs at least one row before
		/// they run.
		/// </summary>
		private DataTable SearchList { get { return _table16; } set { _table16 = value; } }
		private DataTable ous { get { return _table17; } set { _table17 = value; } }
		private DataTable ImportTable { get { return _table18; } set { _table18 = value; } }
		private DataTable ouv { get { return _table19; } set { _table19 = value; } }
		private string EnteredDateText { get { return _workText2; } set { _workText2 = value; } }
		private string EnteredNyukaDateText { get { return _workText3; } set { _workText3 = value; } }
		/// <summary>
		/// Four string lists, held in _list1 to _list4: one for Filaria, one for each of two
		/// vaccine groups, and one for Nomi.
		/// </summary>
		private List<string> FilariaMedicList { get { return _list1; } set { _list1 = value; } }
		private List<string> Vac1MedicList { get { return _list2; } set { _list2 = value; } }
		private List<string> Vac2MedicList { get { return _list3; } set { _list3 = value; } }
		private List<string> NomiMedicList { get { return _list4; } set { _list4 = value; } }
	}
}
