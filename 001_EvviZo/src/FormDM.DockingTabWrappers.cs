#pragma warning disable CS1591

namespace EvviZo
{
	public partial class FormDM : global::System.Windows.Forms.Form
	{

		//Diese Form überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
		[global::System.Diagnostics.DebuggerNonUserCode()]
		protected override void Dispose(bool disposing)
		{
			FormDM.FormDisposer.Dispose(this, disposing);
		}

		//Wird vom Windows Form-Designer benötigt.
		
		internal virtual global::C1.Win.C1Command.C1DockingTab MainDockingTab
		{
			get
			{
				var value = _MainDockingTab;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				var __EventHandlerValue0 = new global::System.EventHandler(this.MainDockingTab_SelectedIndexChanged);
				var __EventHandlerValue1 = new global::C1.Win.C1Command.SelectedIndexChangingEventHandler(this.MainDockingTab_SelectedIndexChanging);
				var __EventHandlerValue2 = new global::System.Windows.Forms.KeyEventHandler(this.MainDockingTab_KeyDown);
				if ((object)_MainDockingTab != null)
				{
					_MainDockingTab.SelectedIndexChanged -= __EventHandlerValue0;
					_MainDockingTab.SelectedIndexChanging -= __EventHandlerValue1;
					_MainDockingTab.KeyDown -= __EventHandlerValue2;
				}
				_MainDockingTab = value;
				if ((object)_MainDockingTab != null)
				{
					_MainDockingTab.SelectedIndexChanged += __EventHandlerValue0;
					_MainDockingTab.SelectedIndexChanging += __EventHandlerValue1;
					_MainDockingTab.KeyDown += __EventHandlerValue2;
				}
			}
		}
		internal virtual global::C1.Win.C1Command.C1DockingTabPage DockingTabPage1
		{
			get
			{
				var value = _DockingTabPage1;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				_DockingTabPage1 = value;

			}
		}
		internal virtual global::C1.Win.C1Command.C1DockingTabPage DockingTabPage2
		{
			get
			{
				var value = _DockingTabPage2;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				_DockingTabPage2 = value;

			}
		}
		internal virtual global::System.Windows.Forms.Button Button1
		{
			get
			{
				var value = _Button1;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				var __EventHandlerValue = new global::System.EventHandler(this.Button1_Click);
				if ((object)_Button1 != null)
				{
					_Button1.Click -= __EventHandlerValue;
				}
				_Button1 = value;
				if ((object)_Button1 != null)
				{
					_Button1.Click += __EventHandlerValue;
				}
			}
		}
		internal virtual global::System.Windows.Forms.Button Button2
		{
			get
			{
				var value = _Button2;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				var __EventHandlerValue = new global::System.EventHandler(this.Button2_Click);
				if ((object)_Button2 != null)
				{
					_Button2.Click -= __EventHandlerValue;
				}
				_Button2 = value;
				if ((object)_Button2 != null)
				{
					_Button2.Click += __EventHandlerValue;
				}
			}
		}
		internal virtual global::System.Windows.Forms.GroupBox GroupBox1
		{
			get
			{
				var value = _GroupBox1;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				_GroupBox1 = value;

			}
		}
		internal virtual global::System.Windows.Forms.GroupBox GroupBox2
		{
			get
			{
				var value = _GroupBox2;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				_GroupBox2 = value;

			}
		}
		internal virtual global::System.Windows.Forms.GroupBox GroupBox3
		{
			get
			{
				var value = _GroupBox3;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				_GroupBox3 = value;

			}
		}
		internal virtual global::System.Windows.Forms.GroupBox GroupBox4
		{
			get
			{
				var value = _GroupBox4;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				_GroupBox4 = value;

			}
		}
		internal virtual global::System.Windows.Forms.GroupBox GroupBox5
		{
			get
			{
				var value = _GroupBox5;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				_GroupBox5 = value;

			}
		}
		internal virtual global::C1.Win.C1Command.C1DockingTabPage DockingTabPage3
		{
			get
			{
				var value = _DockingTabPage3;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				_DockingTabPage3 = value;

			}
		}
		internal virtual global::System.Windows.Forms.Button Button3
		{
			get
			{
				var value = _Button3;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				var __EventHandlerValue = new global::System.EventHandler(this.Button3_Click);
				if ((object)_Button3 != null)
				{
					_Button3.Click -= __EventHandlerValue;
				}
				_Button3 = value;
				if ((object)_Button3 != null)
				{
					_Button3.Click += __EventHandlerValue;
				}
			}
		}
		internal virtual global::System.Windows.Forms.Button Button4
		{
			get
			{
				var value = _Button4;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				var __EventHandlerValue = new global::System.EventHandler(this.Button4_Click);
				if ((object)_Button4 != null)
				{
					_Button4.Click -= __EventHandlerValue;
				}
				_Button4 = value;
				if ((object)_Button4 != null)
				{
					_Button4.Click += __EventHandlerValue;
				}
			}
		}
		internal virtual global::C1.Win.C1FlexGrid.C1FlexGrid FlexGrid1
		{
			get
			{
				var value = _FlexGrid1;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				var __EventHandlerValue = new global::C1.Win.C1FlexGrid.RowColEventHandler(this.FlexGrid1_CellChecked);
				var __EventHandlerValue1 = new global::System.Windows.Forms.KeyEventHandler(this.FlexGrid1_KeyDown);
				if ((object)_FlexGrid1 != null)
				{
					_FlexGrid1.CellChecked -= __EventHandlerValue;
					_FlexGrid1.KeyDown -= __EventHandlerValue1;
				}
				_FlexGrid1 = value;
				if ((object)_FlexGrid1 != null)
				{
					_FlexGrid1.CellChecked += __EventHandlerValue;
					_FlexGrid1.KeyDown += __EventHandlerValue1;
				}
			}
		}
		internal virtual global::C1.Win.C1Command.C1DockingTabPage DockingTabPage4
		{
			get
			{
				var value = _DockingTabPage4;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				_DockingTabPage4 = value;

			}
		}
		internal virtual global::System.Windows.Forms.GroupBox GroupBox6
		{
			get
			{
				var value = _GroupBox6;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				_GroupBox6 = value;

			}
		}
		internal virtual global::System.Windows.Forms.GroupBox GroupBox7
		{
			get
			{
				var value = _GroupBox7;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				_GroupBox7 = value;

			}
		}
		internal virtual global::System.Windows.Forms.GroupBox GroupBox8
		{
			get
			{
				var value = _GroupBox8;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				_GroupBox8 = value;

			}
		}
		internal virtual global::System.Windows.Forms.Button Button5
		{
			get
			{
				var value = _Button5;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				var __EventHandlerValue = new global::System.EventHandler(this.Button5_Click);
				if ((object)_Button5 != null)
				{
					_Button5.Click -= __EventHandlerValue;
				}
				_Button5 = value;
				if ((object)_Button5 != null)
				{
					_Button5.Click += __EventHandlerValue;
				}
			}
		}
		internal virtual global::System.Windows.Forms.Button Button6
		{
			get
			{
				var value = _Button6;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				var __EventHandlerValue = new global::System.EventHandler(this.Button6_Click);
				if ((object)_Button6 != null)
				{
					_Button6.Click -= __EventHandlerValue;
				}
				_Button6 = value;
				if ((object)_Button6 != null)
				{
					_Button6.Click += __EventHandlerValue;
				}
			}
		}
		internal virtual global::System.Windows.Forms.Panel ExtraPanel
		{
			get
			{
				var value = _ExtraPanel;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				_ExtraPanel = value;
			}
		}
		internal virtual global::System.Windows.Forms.Button Button7
		{
			get
			{
				var value = _Button7;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				var __EventHandlerValue = new global::System.EventHandler(this.Button7_Click);
				var __EventHandlerValue1 = new global::System.Windows.Forms.MouseEventHandler(this.Button7_MouseMove);
				var __EventHandlerValue2 = new global::System.EventHandler(this.Button7_MouseLeave);
				if ((object)_Button7 != null)
				{
					_Button7.Click -= __EventHandlerValue;
					_Button7.MouseMove -= __EventHandlerValue1;
					_Button7.MouseLeave -= __EventHandlerValue2;
				}
				_Button7 = value;
				if ((object)_Button7 != null)
				{
					_Button7.Click += __EventHandlerValue;
					_Button7.MouseMove += __EventHandlerValue1;
					_Button7.MouseLeave += __EventHandlerValue2;
				}
			}
		}
		internal virtual global::System.Windows.Forms.Panel Panel1
		{
			get
			{
				var value = _Panel1;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				_Panel1 = value;
			}
		}
		internal virtual global::System.Windows.Forms.Button Button8
		{
			get
			{
				var value = _Button8;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				var __EventHandlerValue = new global::System.EventHandler(this.Button8_Click);
				if ((object)_Button8 != null)
				{
					_Button8.Click -= __EventHandlerValue;
				}
				_Button8 = value;
				if ((object)_Button8 != null)
				{
					_Button8.Click += __EventHandlerValue;
				}
			}
		}
		internal virtual global::System.Windows.Forms.Button Button9
		{
			get
			{
				var value = _Button9;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				var __EventHandlerValue = new global::System.EventHandler(this.Button9_Click);
				if ((object)_Button9 != null)
				{
					_Button9.Click -= __EventHandlerValue;
				}
				_Button9 = value;
				if ((object)_Button9 != null)
				{
					_Button9.Click += __EventHandlerValue;
				}
			}
		}
		internal virtual global::System.Windows.Forms.Button Button10
		{
			get
			{
				var value = _Button10;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				var __EventHandlerValue = new global::System.EventHandler(this.Button10_Click);
				if ((object)_Button10 != null)
				{
					_Button10.Click -= __EventHandlerValue;
				}
				_Button10 = value;
				if ((object)_Button10 != null)
				{
					_Button10.Click += __EventHandlerValue;
				}
			}
		}
		internal virtual global::System.Windows.Forms.Button Button11
		{
			get
			{
				var value = _Button11;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				var __EventHandlerValue = new global::System.EventHandler(this.Button11_Click);
				if ((object)_Button11 != null)
				{
					_Button11.Click -= __EventHandlerValue;
				}
				_Button11 = value;
				if ((object)_Button11 != null)
				{
					_Button11.Click += __EventHandlerValue;
				}
			}
		}
		internal virtual global::System.Windows.Forms.Button Button12
		{
			get
			{
				var value = _Button12;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				var __EventHandlerValue = new global::System.EventHandler(this.Button12_Click);
				if ((object)_Button12 != null)
				{
					_Button12.Click -= __EventHandlerValue;
				}
				_Button12 = value;
				if ((object)_Button12 != null)
				{
					_Button12.Click += __EventHandlerValue;
				}
			}
		}
		internal virtual global::System.Windows.Forms.Button Button13
		{
			get
			{
				var value = _Button13;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				var __EventHandlerValue = new global::System.EventHandler(this.Button13_Click);
				if ((object)_Button13 != null)
				{
					_Button13.Click -= __EventHandlerValue;
				}
				_Button13 = value;
				if ((object)_Button13 != null)
				{
					_Button13.Click += __EventHandlerValue;
				}
			}
		}
		internal virtual global::System.Windows.Forms.Panel Panel2
		{
			get
			{
				var value = _Panel2;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				_Panel2 = value;
			}
		}
		internal virtual global::System.Windows.Forms.Label Label1
		{
			get
			{
				var value = _Label1;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				_Label1 = value;

			}
		}
		internal virtual global::System.Windows.Forms.Button Button14
		{
			get
			{
				var value = _Button14;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				var __EventHandlerValue = new global::System.EventHandler(this.Button14_Click);
				if ((object)_Button14 != null)
				{
					_Button14.Click -= __EventHandlerValue;
				}
				_Button14 = value;
				if ((object)_Button14 != null)
				{
					_Button14.Click += __EventHandlerValue;
				}
			}
		}
		internal virtual global::System.Windows.Forms.Button Button15
		{
			get
			{
				var value = _Button15;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				var __EventHandlerValue = new global::System.EventHandler(this.Button15_Click);
				if ((object)_Button15 != null)
				{
					_Button15.Click -= __EventHandlerValue;
				}
				_Button15 = value;
				if ((object)_Button15 != null)
				{
					_Button15.Click += __EventHandlerValue;
				}
			}
		}
		internal virtual global::System.Windows.Forms.Panel Panel3
		{
			get
			{
				var value = _Panel3;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				_Panel3 = value;
			}
		}
		internal virtual global::System.Windows.Forms.Label Label2
		{
			get
			{
				var value = _Label2;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				_Label2 = value;

			}
		}
		internal virtual global::System.Windows.Forms.Button Button16
		{
			get
			{
				var value = _Button16;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				var __EventHandlerValue = new global::System.EventHandler(this.Button16_Click);
				if ((object)_Button16 != null)
				{
					_Button16.Click -= __EventHandlerValue;
				}
				_Button16 = value;
				if ((object)_Button16 != null)
				{
					_Button16.Click += __EventHandlerValue;
				}
			}
		}
		internal virtual global::System.Windows.Forms.Button Button17
		{
			get
			{
				var value = _Button17;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				var __EventHandlerValue = new global::System.EventHandler(this.Button17_Click);
				if ((object)_Button17 != null)
				{
					_Button17.Click -= __EventHandlerValue;
				}
				_Button17 = value;
				if ((object)_Button17 != null)
				{
					_Button17.Click += __EventHandlerValue;
				}
			}
		}
		internal virtual global::System.Windows.Forms.Panel Panel4
		{
			get
			{
				var value = _Panel4;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				_Panel4 = value;
			}
		}
		internal virtual global::System.Windows.Forms.Label Label3
		{
			get
			{
				var value = _Label3;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				_Label3 = value;

			}
		}
		internal virtual global::System.Windows.Forms.Button Button18
		{
			get
			{
				var value = _Button18;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				var __EventHandlerValue = new global::System.EventHandler(this.Button18_Click);
				if ((object)_Button18 != null)
				{
					_Button18.Click -= __EventHandlerValue;
				}
				_Button18 = value;
				if ((object)_Button18 != null)
				{
					_Button18.Click += __EventHandlerValue;
				}
			}
		}
		internal virtual global::System.Windows.Forms.Label Label4
		{
			get
			{
				var value = _Label4;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				_Label4 = value;

			}
		}
		internal virtual global::System.Windows.Forms.Button Button19
		{
			get
			{
				var value = _Button19;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				var __EventHandlerValue = new global::System.EventHandler(this.Button19_Click);
				if ((object)_Button19 != null)
				{
					_Button19.Click -= __EventHandlerValue;
				}
				_Button19 = value;
				if ((object)_Button19 != null)
				{
					_Button19.Click += __EventHandlerValue;
				}
			}
		}
		internal virtual global::System.Windows.Forms.Button Button20
		{
			get
			{
				var value = _Button20;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				var __EventHandlerValue = new global::System.EventHandler(this.Button20_Click);
				if ((object)_Button20 != null)
				{
					_Button20.Click -= __EventHandlerValue;
				}
				_Button20 = value;
				if ((object)_Button20 != null)
				{
					_Button20.Click += __EventHandlerValue;
				}
			}
		}
		internal virtual global::System.Windows.Forms.Button Button21
		{
			get
			{
				var value = _Button21;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				var __EventHandlerValue = new global::System.EventHandler(this.Button21_Click);
				if ((object)_Button21 != null)
				{
					_Button21.Click -= __EventHandlerValue;
				}
				_Button21 = value;
				if ((object)_Button21 != null)
				{
					_Button21.Click += __EventHandlerValue;
				}
			}
		}
		internal virtual global::System.Windows.Forms.Panel Panel5
		{
			get
			{
				var value = _Panel5;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				_Panel5 = value;
			}
		}
		internal virtual global::System.Windows.Forms.Label Label5
		{
			get
			{
				var value = _Label5;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				_Label5 = value;

			}
		}
		internal virtual global::System.Windows.Forms.Button Button22
		{
			get
			{
				var value = _Button22;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				var __EventHandlerValue = new global::System.EventHandler(this.Button22_Click);
				if ((object)_Button22 != null)
				{
					_Button22.Click -= __EventHandlerValue;
				}
				_Button22 = value;
				if ((object)_Button22 != null)
				{
					_Button22.Click += __EventHandlerValue;
				}
			}
		}
		internal virtual global::System.Windows.Forms.Button Button23
		{
			get
			{
				var value = _Button23;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				var __EventHandlerValue = new global::System.EventHandler(this.Button23_Click);
				if ((object)_Button23 != null)
				{
					_Button23.Click -= __EventHandlerValue;
				}
				_Button23 = value;
				if ((object)_Button23 != null)
				{
					_Button23.Click += __EventHandlerValue;
				}
			}
		}
		internal virtual global::System.Windows.Forms.Panel Panel6
		{
			get
			{
				var value = _Panel6;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				_Panel6 = value;
			}
		}
		internal virtual global::System.Windows.Forms.Label Label6
		{
			get
			{
				var value = _Label6;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				_Label6 = value;

			}
		}
		internal virtual global::System.Windows.Forms.Button Button24
		{
			get
			{
				var value = _Button24;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				var __EventHandlerValue = new global::System.EventHandler(this.Button24_Click);
				if ((object)_Button24 != null)
				{
					_Button24.Click -= __EventHandlerValue;
				}
				_Button24 = value;
				if ((object)_Button24 != null)
				{
					_Button24.Click += __EventHandlerValue;
				}
			}
		}
		internal virtual global::System.Windows.Forms.Button Button25
		{
			get
			{
				var value = _Button25;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				var __EventHandlerValue = new global::System.EventHandler(this.Button25_Click);
				if ((object)_Button25 != null)
				{
					_Button25.Click -= __EventHandlerValue;
				}
				_Button25 = value;
				if ((object)_Button25 != null)
				{
					_Button25.Click += __EventHandlerValue;
				}
			}
		}
		internal virtual global::System.Windows.Forms.Panel Panel7
		{
			get
			{
				var value = _Panel7;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				_Panel7 = value;
			}
		}
		internal virtual global::System.Windows.Forms.Label Label7
		{
			get
			{
				var value = _Label7;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				_Label7 = value;

			}
		}
		internal virtual global::System.Windows.Forms.Button Button26
		{
			get
			{
				var value = _Button26;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				var __EventHandlerValue = new global::System.EventHandler(this.Button26_Click);
				if ((object)_Button26 != null)
				{
					_Button26.Click -= __EventHandlerValue;
				}
				_Button26 = value;
				if ((object)_Button26 != null)
				{
					_Button26.Click += __EventHandlerValue;
				}
			}
		}
		internal virtual global::System.Windows.Forms.Button Button27
		{
			get
			{
				var value = _Button27;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				var __EventHandlerValue = new global::System.EventHandler(this.Button27_Click);
				if ((object)_Button27 != null)
				{
					_Button27.Click -= __EventHandlerValue;
				}
				_Button27 = value;
				if ((object)_Button27 != null)
				{
					_Button27.Click += __EventHandlerValue;
				}
			}
		}
		internal virtual global::System.Windows.Forms.GroupBox GroupBox9
		{
			get
			{
				var value = _GroupBox9;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				_GroupBox9 = value;

			}
		}
		internal virtual global::System.Windows.Forms.GroupBox GroupBox10
		{
			get
			{
				var value = _GroupBox10;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				_GroupBox10 = value;

			}
		}
		internal virtual global::System.Windows.Forms.Label Label8
		{
			get
			{
				var value = _Label8;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				_Label8 = value;
			}
		}
		internal virtual global::System.Windows.Forms.CheckBox CheckBox1
		{
			get
			{
				var value = _CheckBox1;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				var __EventHandlerValue = new global::System.EventHandler(this.CheckBox1_CheckedChanged);
				if ((object)_CheckBox1 != null)
				{
					_CheckBox1.CheckedChanged -= __EventHandlerValue;
				}
				_CheckBox1 = value;
				if ((object)_CheckBox1 != null)
				{
					_CheckBox1.CheckedChanged += __EventHandlerValue;
				}
			}
		}
		internal virtual global::System.Windows.Forms.CheckBox CheckBox2
		{
			get
			{
				var value = _CheckBox2;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				var __EventHandlerValue = new global::System.EventHandler(this.CheckBox2_CheckedChanged);
				if ((object)_CheckBox2 != null)
				{
					_CheckBox2.CheckedChanged -= __EventHandlerValue;
				}
				_CheckBox2 = value;
				if ((object)_CheckBox2 != null)
				{
					_CheckBox2.CheckedChanged += __EventHandlerValue;
				}
			}
		}
		internal virtual global::System.Windows.Forms.CheckBox CheckBox3
		{
			get
			{
				var value = _CheckBox3;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				var __EventHandlerValue = new global::System.EventHandler(this.CheckBox3_CheckedChanged);
				if ((object)_CheckBox3 != null)
				{
					_CheckBox3.CheckedChanged -= __EventHandlerValue;
				}
				_CheckBox3 = value;
				if ((object)_CheckBox3 != null)
				{
					_CheckBox3.CheckedChanged += __EventHandlerValue;
				}
			}
		}
		internal virtual global::System.Windows.Forms.CheckBox CheckBox4
		{
			get
			{
				var value = _CheckBox4;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				var __EventHandlerValue = new global::System.EventHandler(this.CheckBox4_CheckedChanged);
				if ((object)_CheckBox4 != null)
				{
					_CheckBox4.CheckedChanged -= __EventHandlerValue;
				}
				_CheckBox4 = value;
				if ((object)_CheckBox4 != null)
				{
					_CheckBox4.CheckedChanged += __EventHandlerValue;
				}
			}
		}
		internal virtual global::System.Windows.Forms.Panel Panel8
		{
			get
			{
				var value = _Panel8;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				_Panel8 = value;
			}
		}
		internal virtual global::System.Windows.Forms.Label Label9
		{
			get
			{
				var value = _Label9;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				_Label9 = value;

			}
		}
		internal virtual global::System.Windows.Forms.TextBox TextBox1
		{
			get
			{
				var value = _TextBox1;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				_TextBox1 = value;
			}
		}
		internal virtual global::System.Windows.Forms.Panel Panel9
		{
			get
			{
				var value = _Panel9;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				_Panel9 = value;
			}
		}
		internal virtual global::System.Windows.Forms.Button Button28
		{
			get
			{
				var value = _Button28;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				var __EventHandlerValue = new global::System.EventHandler(this.Button28_Click);
				if ((object)_Button28 != null)
				{
					_Button28.Click -= __EventHandlerValue;
				}
				_Button28 = value;
				if ((object)_Button28 != null)
				{
					_Button28.Click += __EventHandlerValue;
				}
			}
		}
		internal virtual global::System.Windows.Forms.TextBox TextBox2
		{
			get
			{
				var value = _TextBox2;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				var __EventHandlerValue = new global::System.EventHandler(this.TextBox2_TextChanged);
				var __EventHandlerValue1 = new global::System.Windows.Forms.KeyPressEventHandler(this.TextBox2_KeyPress);
				var __EventHandlerValue2 = new global::System.EventHandler(this.TextBox2_Leave);
				var __EventHandlerValue3 = new global::System.EventHandler(this.TextBox2_Enter);
				if ((object)_TextBox2 != null)
				{
					_TextBox2.TextChanged -= __EventHandlerValue;
					_TextBox2.KeyPress -= __EventHandlerValue1;
					_TextBox2.Leave -= __EventHandlerValue2;
					_TextBox2.Enter -= __EventHandlerValue3;
				}
				_TextBox2 = value;
				if ((object)_TextBox2 != null)
				{
					_TextBox2.TextChanged += __EventHandlerValue;
					_TextBox2.KeyPress += __EventHandlerValue1;
					_TextBox2.Leave += __EventHandlerValue2;
					_TextBox2.Enter += __EventHandlerValue3;
				}
			}
		}
		internal virtual global::System.Windows.Forms.Label Label10
		{
			get
			{
				var value = _Label10;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				_Label10 = value;

			}
		}
		internal virtual global::System.Windows.Forms.ComboBox ComboBox1
		{
			get
			{
				var value = _ComboBox1;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				_ComboBox1 = value;

			}
		}
		internal virtual global::System.Windows.Forms.Label Label11
		{
			get
			{
				var value = _Label11;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				_Label11 = value;

			}
		}
		internal virtual global::System.Windows.Forms.ComboBox ComboBox2
		{
			get
			{
				var value = _ComboBox2;
				return value;
			}		[global::System.Runtime.CompilerServices.MethodImpl(
			           global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)
			]
			set
			{
				_ComboBox2 = value;

			}
		}
	}
}

#pragma warning restore CS1591
