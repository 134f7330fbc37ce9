using System;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace EvviZo
{
	public partial class FormSpreadsheet : Form
	{
		internal virtual TextBox txtHeader
		{
			get
			{
				return _txtHeader;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = new EventHandler(txtHeader_Leave);
				KeyPressEventHandler handler2 = new KeyPressEventHandler(txtHeader_KeyPress);
				MouseEventHandler handler3 = new MouseEventHandler(txtHeader_MouseDown);
				EventHandler handler4 = new EventHandler(txtHeader_Enter);
				if (_txtHeader != null)
				{
					_txtHeader.Leave -= handler;
					_txtHeader.KeyPress -= handler2;
					_txtHeader.MouseDown -= handler3;
					_txtHeader.Enter -= handler4;
				}
				_txtHeader = value;
				if (_txtHeader != null)
				{
					_txtHeader.Leave += handler;
					_txtHeader.KeyPress += handler2;
					_txtHeader.MouseDown += handler3;
					_txtHeader.Enter += handler4;
				}
			}
		}

		internal virtual NumericUpDown NumericUpDown1
		{
			get
			{
				return _NumericUpDown1;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = new EventHandler(NumericUpDown1_ValueChanged);
				if (_NumericUpDown1 != null)
				{
					_NumericUpDown1.ValueChanged -= handler;
				}
				_NumericUpDown1 = value;
				if (_NumericUpDown1 != null)
				{
					_NumericUpDown1.ValueChanged += handler;
				}
			}
		}

		internal virtual Label Label4
		{
			get
			{
				return _Label4;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label4 = value;
			}
		}

		internal virtual Label Label3
		{
			get
			{
				return _Label3;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label3 = value;
			}
		}

		internal virtual Label Label1
		{
			get
			{
				return _Label1;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label1 = value;
			}
		}

		internal virtual Panel Panel4
		{
			get
			{
				return _Panel4;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Panel4 = value;
			}
		}

		internal virtual C1.Win.C1Command.C1DockingTab C1DockingTab1
		{
			get
			{
				return _C1DockingTab1;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				C1.Win.C1Command.MeasureTabEventHandler handler = new C1.Win.C1Command.MeasureTabEventHandler(this.C1DockingTab1_MeasureTab);
				if (_C1DockingTab1 != null)
				{
                    _C1DockingTab1.MeasureTab -= handler;
				}
				_C1DockingTab1 = value;
				if (_C1DockingTab1 != null)
				{
                    _C1DockingTab1.MeasureTab += handler;
				}
			}
		}

		internal virtual C1.Win.C1Command.C1DockingTabPage C1DockingTabPage2
		{
			get
			{
				return _C1DockingTabPage2;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_C1DockingTabPage2 = value;
			}
		}

		internal virtual C1.Win.C1Command.C1DockingTabPage C1DockingTabPage1
		{
			get
			{
				return _C1DockingTabPage1;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_C1DockingTabPage1 = value;
			}
		}

		internal virtual Panel Panel1
		{
			get
			{
				return _Panel1;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Panel1 = value;
			}
		}

		internal virtual C1.Win.C1FlexGrid.C1FlexGrid C1FlexGrid2
		{
			get
			{
				return _C1FlexGrid2;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				C1.Win.C1FlexGrid.OwnerDrawCellEventHandler handler = new C1.Win.C1FlexGrid.OwnerDrawCellEventHandler(this.C1FlexGrid2_OwnerDrawCell);
				if (_C1FlexGrid2 != null)
				{
					_C1FlexGrid2.OwnerDrawCell -= handler;
				}
				_C1FlexGrid2 = value;
				if (_C1FlexGrid2 != null)
				{
                    _C1FlexGrid2.OwnerDrawCell += handler;
				}
			}
		}

		internal virtual C1.Win.C1Chart.C1Chart C1Chart1
		{
			get
			{
				return _C1Chart1;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_C1Chart1 = value;
			}
		}

		internal virtual ComboBox cbSheetName
		{
			get
			{
				return _cbSheetName;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = new EventHandler(cbSheetName_SelectedIndexChanged);
				if (_cbSheetName != null)
				{
					_cbSheetName.SelectedIndexChanged -= handler;
				}
				_cbSheetName = value;
				if (_cbSheetName != null)
				{
					_cbSheetName.SelectedIndexChanged += handler;
				}
			}
		}

		internal virtual Label Label2
		{
			get
			{
				return _Label2;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label2 = value;
			}
		}

		internal virtual RadioButton RadioButton1
		{
			get
			{
				return _RadioButton1;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = new EventHandler(RadioButton1_CheckedChanged);
				if (_RadioButton1 != null)
				{
					_RadioButton1.CheckedChanged -= handler;
				}
				_RadioButton1 = value;
				if (_RadioButton1 != null)
				{
					_RadioButton1.CheckedChanged += handler;
				}
			}
		}

		internal virtual RadioButton RadioButton2
		{
			get
			{
				return _RadioButton2;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = new EventHandler(RadioButton2_CheckedChanged);
				if (_RadioButton2 != null)
				{
					_RadioButton2.CheckedChanged -= handler;
				}
				_RadioButton2 = value;
				if (_RadioButton2 != null)
				{
					_RadioButton2.CheckedChanged += handler;
				}
			}
		}

		internal virtual RadioButton RadioButton3
		{
			get
			{
				return _RadioButton3;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = new EventHandler(RadioButton3_CheckedChanged);
				if (_RadioButton3 != null)
				{
					_RadioButton3.CheckedChanged -= handler;
				}
				_RadioButton3 = value;
				if (_RadioButton3 != null)
				{
					_RadioButton3.CheckedChanged += handler;
				}
			}
		}

		internal virtual GroupBox GroupBox2
		{
			get
			{
				return _GroupBox2;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_GroupBox2 = value;
			}
		}

		internal virtual RadioButton RadioButton4
		{
			get
			{
				return _RadioButton4;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = new EventHandler(RadioButton4_CheckedChanged);
				if (_RadioButton4 != null)
				{
					_RadioButton4.CheckedChanged -= handler;
				}
				_RadioButton4 = value;
				if (_RadioButton4 != null)
				{
					_RadioButton4.CheckedChanged += handler;
				}
			}
		}

		internal virtual RadioButton RadioButton5
		{
			get
			{
				return _RadioButton5;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = new EventHandler(RadioButton5_CheckedChanged);
				if (_RadioButton5 != null)
				{
					_RadioButton5.CheckedChanged -= handler;
				}
				_RadioButton5 = value;
				if (_RadioButton5 != null)
				{
					_RadioButton5.CheckedChanged += handler;
				}
			}
		}

		internal virtual Panel Panel3
		{
			get
			{
				return _Panel3;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Panel3 = value;
			}
		}

		internal virtual RadioButton RadioButton6
		{
			get
			{
				return _RadioButton6;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = new EventHandler(RadioButton6_CheckedChanged);
				if (_RadioButton6 != null)
				{
					_RadioButton6.CheckedChanged -= handler;
				}
				_RadioButton6 = value;
				if (_RadioButton6 != null)
				{
					_RadioButton6.CheckedChanged += handler;
				}
			}
		}

		internal virtual RadioButton RadioButton7
		{
			get
			{
				return _RadioButton7;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = new EventHandler(RadioButton7_CheckedChanged);
				if (_RadioButton7 != null)
				{
					_RadioButton7.CheckedChanged -= handler;
				}
				_RadioButton7 = value;
				if (_RadioButton7 != null)
				{
					_RadioButton7.CheckedChanged += handler;
				}
			}
		}

		internal virtual RadioButton RadioButton8
		{
			get
			{
				return _RadioButton8;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = new EventHandler(RadioButton8_CheckedChanged);
				if (_RadioButton8 != null)
				{
					_RadioButton8.CheckedChanged -= handler;
				}
				_RadioButton8 = value;
				if (_RadioButton8 != null)
				{
					_RadioButton8.CheckedChanged += handler;
				}
			}
		}

		internal virtual RadioButton RadioButton9
		{
			get
			{
				return _RadioButton9;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = new EventHandler(RadioButton9_CheckedChanged);
				if (_RadioButton9 != null)
				{
					_RadioButton9.CheckedChanged -= handler;
				}
				_RadioButton9 = value;
				if (_RadioButton9 != null)
				{
					_RadioButton9.CheckedChanged += handler;
				}
			}
		}

		internal virtual RadioButton RadioButton10
		{
			get
			{
				return _RadioButton10;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = new EventHandler(RadioButton10_CheckedChanged);
				if (_RadioButton10 != null)
				{
					_RadioButton10.CheckedChanged -= handler;
				}
				_RadioButton10 = value;
				if (_RadioButton10 != null)
				{
					_RadioButton10.CheckedChanged += handler;
				}
			}
		}

		internal virtual PanelEx PanelEx2
		{
			get
			{
				return _PanelEx2;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_PanelEx2 = value;
			}
		}

		internal virtual PanelEx PanelEx1
		{
			get
			{
				return _PanelEx1;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_PanelEx1 = value;
			}
		}

		internal virtual GroupBox GroupBox1
		{
			get
			{
				return _GroupBox1;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_GroupBox1 = value;
			}
		}

		internal virtual C1.Win.C1Command.C1DockingTab C1DockingTab2
		{
			get
			{
				return _C1DockingTab2;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				C1.Win.C1Command.SelectedIndexChangingEventHandler handler = new C1.Win.C1Command.SelectedIndexChangingEventHandler(C1DockingTab2_SelectedIndexChanging);
				C1.Win.C1Command.MeasureTabEventHandler handler2 = new C1.Win.C1Command.MeasureTabEventHandler(C1DockingTab2_MeasureTab);
				if (_C1DockingTab2 != null)
				{
					_C1DockingTab2.SelectedIndexChanging -= handler;
					_C1DockingTab2.MeasureTab -= handler2;
				}
				_C1DockingTab2 = value;
				if (_C1DockingTab2 != null)
				{
                    _C1DockingTab2.SelectedIndexChanging += handler;
                    _C1DockingTab2.MeasureTab += handler2;
				}
			}
		}

		internal virtual C1.Win.C1Command.C1DockingTabPage C1DockingTabPage6
		{
			get
			{
				return _C1DockingTabPage6;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_C1DockingTabPage6 = value;
			}
		}

		internal virtual C1.Win.C1Command.C1DockingTabPage C1DockingTabPage5
		{
			get
			{
				return _C1DockingTabPage5;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_C1DockingTabPage5 = value;
			}
		}

		internal virtual C1.Win.C1Command.C1DockingTabPage C1DockingTabPage4
		{
			get
			{
				return _C1DockingTabPage4;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_C1DockingTabPage4 = value;
			}
		}

		internal virtual C1.Win.C1FlexGrid.C1FlexGrid C1FlexGrid3
		{
			get
			{
				return _C1FlexGrid3;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				C1.Win.C1FlexGrid.BeforeMouseDownEventHandler handler = new C1.Win.C1FlexGrid.BeforeMouseDownEventHandler(this.C1FlexGrid3_BeforeMouseDown);
				if (_C1FlexGrid3 != null)
				{
					_C1FlexGrid3.BeforeMouseDown -= handler;
				}
				_C1FlexGrid3 = value;
				if (_C1FlexGrid3 != null)
				{
                    _C1FlexGrid3.BeforeMouseDown += handler;
				}
			}
		}

		internal virtual C1.Win.C1FlexGrid.C1FlexGrid C1FlexGrid5
		{
			get
			{
				return _C1FlexGrid5;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				C1.Win.C1FlexGrid.BeforeMouseDownEventHandler handler = new C1.Win.C1FlexGrid.BeforeMouseDownEventHandler(this.C1FlexGrid5_BeforeMouseDown);
				if (_C1FlexGrid5 != null)
				{
					_C1FlexGrid5.BeforeMouseDown -= handler;
				}
				_C1FlexGrid5 = value;
				if (_C1FlexGrid5 != null)
				{
                    _C1FlexGrid5.BeforeMouseDown += handler;
				}
			}
		}

		internal virtual C1.Win.C1FlexGrid.C1FlexGrid C1FlexGrid4
		{
			get
			{
				return _C1FlexGrid4;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				C1.Win.C1FlexGrid.BeforeMouseDownEventHandler handler = new C1.Win.C1FlexGrid.BeforeMouseDownEventHandler(this.C1FlexGrid4_BeforeMouseDown);
				if (_C1FlexGrid4 != null)
				{
					_C1FlexGrid4.BeforeMouseDown -= handler;
				}
				_C1FlexGrid4 = value;
				if (_C1FlexGrid4 != null)
				{
					_C1FlexGrid4.BeforeMouseDown += handler;
				}
			}
		}

		internal virtual Label Label7
		{
			get
			{
				return _Label7;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = new EventHandler(Label7_TextChanged);
				if (_Label7 != null)
				{
					_Label7.TextChanged -= handler;
				}
				_Label7 = value;
				if (_Label7 != null)
				{
					_Label7.TextChanged += handler;
				}
			}
		}

		internal virtual Panel Panel6
		{
			get
			{
				return _Panel6;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Panel6 = value;
			}
		}

		internal virtual NumericUpDown NumericUpDown3
		{
			get
			{
				return _NumericUpDown3;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = new EventHandler(NumericUpDown3_ValueChanged);
				if (_NumericUpDown3 != null)
				{
					_NumericUpDown3.ValueChanged -= handler;
				}
				_NumericUpDown3 = value;
				if (_NumericUpDown3 != null)
				{
					_NumericUpDown3.ValueChanged += handler;
				}
			}
		}

		internal virtual Label Label15
		{
			get
			{
				return _Label15;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label15 = value;
			}
		}

		internal virtual Label Label14
		{
			get
			{
				return _Label14;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label14 = value;
			}
		}

		internal virtual GroupBox GroupBox3
		{
			get
			{
				return _GroupBox3;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_GroupBox3 = value;
			}
		}

		internal virtual Label Label5
		{
			get
			{
				return _Label5;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label5 = value;
			}
		}

		internal virtual GroupBox GroupBox5
		{
			get
			{
				return _GroupBox5;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_GroupBox5 = value;
			}
		}

		internal virtual RadioButton RadioButton11
		{
			get
			{
				return _RadioButton11;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = new EventHandler(RadioButton11_CheckedChanged);
				if (_RadioButton11 != null)
				{
					_RadioButton11.CheckedChanged -= handler;
				}
				_RadioButton11 = value;
				if (_RadioButton11 != null)
				{
					_RadioButton11.CheckedChanged += handler;
				}
			}
		}

		internal virtual RadioButton RadioButton12
		{
			get
			{
				return _RadioButton12;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = new EventHandler(RadioButton12_CheckedChanged);
				if (_RadioButton12 != null)
				{
					_RadioButton12.CheckedChanged -= handler;
				}
				_RadioButton12 = value;
				if (_RadioButton12 != null)
				{
					_RadioButton12.CheckedChanged += handler;
				}
			}
		}

		internal virtual Panel Panel7
		{
			get
			{
				return _Panel7;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Panel7 = value;
			}
		}

		internal virtual Label Label6
		{
			get
			{
				return _Label6;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label6 = value;
			}
		}

		internal virtual Label Label13
		{
			get
			{
				return _Label13;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label13 = value;
			}
		}

		internal virtual GroupBox GroupBox7
		{
			get
			{
				return _GroupBox7;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_GroupBox7 = value;
			}
		}

		internal virtual Label Label10
		{
			get
			{
				return _Label10;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label10 = value;
			}
		}

		internal virtual GroupBox GroupBox6
		{
			get
			{
				return _GroupBox6;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_GroupBox6 = value;
			}
		}

		internal virtual RadioButton RadioButton13
		{
			get
			{
				return _RadioButton13;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = new EventHandler(RadioButton13_CheckedChanged);
				if (_RadioButton13 != null)
				{
					_RadioButton13.CheckedChanged -= handler;
				}
				_RadioButton13 = value;
				if (_RadioButton13 != null)
				{
					_RadioButton13.CheckedChanged += handler;
				}
			}
		}

		internal virtual RadioButton RadioButton14
		{
			get
			{
				return _RadioButton14;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = new EventHandler(RadioButton14_CheckedChanged);
				if (_RadioButton14 != null)
				{
					_RadioButton14.CheckedChanged -= handler;
				}
				_RadioButton14 = value;
				if (_RadioButton14 != null)
				{
					_RadioButton14.CheckedChanged += handler;
				}
			}
		}

		internal virtual GroupBox GroupBox8
		{
			get
			{
				return _GroupBox8;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_GroupBox8 = value;
			}
		}

		internal virtual Label Label8
		{
			get
			{
				return _Label8;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label8 = value;
			}
		}

		internal virtual GroupBox GroupBox4
		{
			get
			{
				return _GroupBox4;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_GroupBox4 = value;
			}
		}

		internal virtual RadioButton RadioButton15
		{
			get
			{
				return _RadioButton15;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = new EventHandler(RadioButton15_CheckedChanged);
				if (_RadioButton15 != null)
				{
					_RadioButton15.CheckedChanged -= handler;
				}
				_RadioButton15 = value;
				if (_RadioButton15 != null)
				{
					_RadioButton15.CheckedChanged += handler;
				}
			}
		}

		internal virtual RadioButton RadioButton16
		{
			get
			{
				return _RadioButton16;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = new EventHandler(RadioButton16_CheckedChanged);
				if (_RadioButton16 != null)
				{
					_RadioButton16.CheckedChanged -= handler;
				}
				_RadioButton16 = value;
				if (_RadioButton16 != null)
				{
					_RadioButton16.CheckedChanged += handler;
				}
			}
		}

		internal virtual C1.Win.C1Command.C1DockingTabPage C1DockingTabPage3
		{
			get
			{
				return _C1DockingTabPage3;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_C1DockingTabPage3 = value;
			}
		}

		internal virtual Button Button1
		{
			get
			{
				return _Button1;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				MouseEventHandler handler = new MouseEventHandler(Button1_MouseUp);
				if (_Button1 != null)
				{
					_Button1.MouseUp -= handler;
				}
				_Button1 = value;
				if (_Button1 != null)
				{
					_Button1.MouseUp += handler;
				}
			}
		}

		internal virtual Panel Panel5
		{
			get
			{
				return _Panel5;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Panel5 = value;
			}
		}

		internal virtual Label Label9
		{
			get
			{
				return _Label9;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label9 = value;
			}
		}

		internal virtual TextBox txtNote
		{
			get
			{
				return _txtNote;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				KeyPressEventHandler handler = new KeyPressEventHandler(txtNote_KeyPress);
				EventHandler handler2 = new EventHandler(txtNote_TextChanged);
				MouseEventHandler handler3 = new MouseEventHandler(txtNote_MouseDown);
				EventHandler handler4 = new EventHandler(txtNote_Leave);
				EventHandler handler5 = new EventHandler(txtNote_Enter);
				if (_txtNote != null)
				{
					_txtNote.KeyPress -= handler;
					_txtNote.TextChanged -= handler2;
					_txtNote.MouseDown -= handler3;
					_txtNote.Leave -= handler4;
					_txtNote.Enter -= handler5;
				}
				_txtNote = value;
				if (_txtNote != null)
				{
					_txtNote.KeyPress += handler;
					_txtNote.TextChanged += handler2;
					_txtNote.MouseDown += handler3;
					_txtNote.Leave += handler4;
					_txtNote.Enter += handler5;
				}
			}
		}

		internal virtual RadioButton RadioButton17
		{
			get
			{
				return _RadioButton17;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = new EventHandler(RadioButton17_CheckedChanged);
				if (_RadioButton17 != null)
				{
					_RadioButton17.CheckedChanged -= handler;
				}
				_RadioButton17 = value;
				if (_RadioButton17 != null)
				{
					_RadioButton17.CheckedChanged += handler;
				}
			}
		}

		internal virtual RadioButton RadioButton18
		{
			get
			{
				return _RadioButton18;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = new EventHandler(RadioButton18_CheckedChanged);
				if (_RadioButton18 != null)
				{
					_RadioButton18.CheckedChanged -= handler;
				}
				_RadioButton18 = value;
				if (_RadioButton18 != null)
				{
					_RadioButton18.CheckedChanged += handler;
				}
			}
		}

		internal virtual Button Button2
		{
			get
			{
				return _Button2;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = new EventHandler(Button2_Click);
				if (_Button2 != null)
				{
					_Button2.Click -= handler;
				}
				_Button2 = value;
				if (_Button2 != null)
				{
					_Button2.Click += handler;
				}
			}
		}

		internal virtual C1.Win.C1FlexGrid.C1FlexGrid C1FlexGrid1
		{
			get
			{
				return _C1FlexGrid1;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				C1.Win.C1FlexGrid.OwnerDrawCellEventHandler handler = new C1.Win.C1FlexGrid.OwnerDrawCellEventHandler(this.C1FlexGrid1_OwnerDrawCell);
				if (_C1FlexGrid1 != null)
				{
					_C1FlexGrid1.OwnerDrawCell -= handler;
				}
				_C1FlexGrid1 = value;
				if (_C1FlexGrid1 != null)
				{
                    _C1FlexGrid1.OwnerDrawCell += handler;
				}
			}
		}

		internal virtual GroupBox GroupBox10
		{
			get
			{
				return _GroupBox10;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_GroupBox10 = value;
			}
		}
	}
}
