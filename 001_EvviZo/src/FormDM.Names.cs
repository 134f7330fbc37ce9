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
	/// names, in declaration order from components (nuh), skipping "off" and "out"; these properties join the two. oup, the
	/// scratch box FormCalendar fills (passed by ref), is a field of its own.
	/// </summary>
	public partial class FormDM
	{
		private IContainer nuh { get { return components; } set { components = value; } }
		private Button num { get { return _btn_back_from_saerchsetting; } set { _btn_back_from_saerchsetting = value; } }
		private Panel old { get { return _Panel16; } set { _Panel16 = value; } }
		private GroupBox one { get { return _GroupBox9; } set { _GroupBox9 = value; } }
		private CheckBox oto { get { return _cbx_list_pet_adopt; } set { _cbx_list_pet_adopt = value; } }
		private FormDM.DmType otq { get { return _dmType; } set { _dmType = value; } }
		private int otr { get { return _targetIndex; } set { _targetIndex = value; } }
		private string ots { get { return _blankText; } set { _blankText = value; } }
		private DataTable ott { get { return _table1; } set { _table1 = value; } }
		private DataTable otu { get { return _table2; } set { _table2 = value; } }
		private DataTable otv { get { return _table3; } set { _table3 = value; } }
		private DataTable otw { get { return _table4; } set { _table4 = value; } }
		private DataTable otx { get { return _table5; } set { _table5 = value; } }
		private DataTable oty { get { return _table6; } set { _table6 = value; } }
		private DataTable otz { get { return _table7; } set { _table7 = value; } }
		private DataTable oua { get { return _table8; } set { _table8 = value; } }
		private DataTable oub { get { return _table9; } set { _table9 = value; } }
		private DataTable ouc { get { return _table10; } set { _table10 = value; } }
		private DataTable oud { get { return _table11; } set { _table11 = value; } }
		private DataTable oue { get { return _table12; } set { _table12 = value; } }
		private DataTable ouf { get { return _table13; } set { _table13 = value; } }
		private DataTable oug { get { return _table14; } set { _table14 = value; } }
		private DataTable ouh { get { return _table15; } set { _table15 = value; } }
		private Button oui { get { return _activeButton; } set { _activeButton = value; } }
		private Label ouj { get { return _activeLabel; } set { _activeLabel = value; } }
		private Image ouk { get { return _image; } set { _image = value; } }
		private bool oul { get { return _flag; } set { _flag = value; } }
		private FormDM.FormHidingEventHandler oum { get { return FormHidingEvent; } set { FormHidingEvent = value; } }
		private string oun { get { return _workText1; } set { _workText1 = value; } }
		private FormCalendar ouo { get { return _formCalendar; } set { _formCalendar = value; } }
		private TextBox oup;
		private TextBox ouq { get { return _dateTextBox2; } set { _dateTextBox2 = value; } }
		private DataTable our { get { return _table16; } set { _table16 = value; } }
		private DataTable ous { get { return _table17; } set { _table17 = value; } }
		private DataTable ouu { get { return _table18; } set { _table18 = value; } }
		private DataTable ouv { get { return _table19; } set { _table19 = value; } }
		private string ouw { get { return _workText2; } set { _workText2 = value; } }
		private string oux { get { return _workText3; } set { _workText3 = value; } }
		private List<string> ouy { get { return _list1; } set { _list1 = value; } }
		private List<string> ouz { get { return _list2; } set { _list2 = value; } }
		private List<string> ova { get { return _list3; } set { _list3 = value; } }
		private List<string> ovb { get { return _list4; } set { _list4 = value; } }
	}
}
