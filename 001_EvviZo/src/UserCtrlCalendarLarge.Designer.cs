using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Data.SqlClient;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using ModDB = w.ac;

namespace EvviZo

{
    [DesignerGenerated()]
    public partial class UserCtrlCalendarLarge : System.Windows.Forms.UserControl
    {

        public UserCtrlCalendarLarge()
        {
            Load += UserCtrlCalendarLarge_Load;
            PreviewKeyDown += UserCtrlCalendarLarge_PreviewKeyDown;
            _PanelCalendar = new PanelCalendar[6, 7];
            _LabelCalendar = new LabelCalendar[6, 7];
            _lblReserveList = new List<LabelEx>[6, 7];
            _lblToDoList = new LabelEx[6, 7];
            _LineColor = Color.Silver;
            _StartDate = "";
            _LastDate = "";
            _ColorSunday = Color.Red;
            _ColorMonday = Color.Black;
            _ColorTuesday = Color.Black;
            _ColorWednesday = Color.Black;
            _ColorThursday = Color.Black;
            _ColorFriday = Color.Black;
            _ColorSaturday = Color.Blue;
            _HolidaysColor = Color.Red;
            _SelectedBorderColor = Color.Blue;
            _StartSunday = true;
            _IsRepeat = false;
            _TodayColor = Color.Red;
            _HeaderForeColor = Color.White;
            _HeaderBackColor = Color.Blue;
            _SelectedLabel = new LabelCalendar();
            _IsInitialized = false;
            _CalReserveTable = new DataTable();
            _CalToDoTable = new DataTable();
            InitializeComponent();
        }

        // ƒtƒH[ƒ€‚ÍƒRƒ“ƒ|[ƒlƒ“ƒg € ‚ğƒNƒŠ[ƒ“ƒAƒbƒv‚·‚é‚½‚ß‚ÉDispose ‚ğƒI[ƒo[ƒ‰ƒCƒh‚µ‚Ü‚·B
        [DebuggerNonUserCode()]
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

        // Windows ƒtƒH[ƒ€ ƒfƒUƒCƒi‚É•K—v‚Å‚·B
        private IContainer components;

        private LabelEx _lbl_header;
        private PanelEx _pnl_days_56;
        private LabelEx _LabelEx21;
        private PanelEx _pnl_days_46;
        private LabelEx _LabelEx49;
        private PanelEx _pnl_days_36;
        private LabelEx _LabelEx42;
        private PanelEx _pnl_days_26;
        private LabelEx _LabelEx35;
        private PanelEx _pnl_days_55;
        private LabelEx _LabelEx20;
        private PanelEx _pnl_days_16;
        private LabelEx _LabelEx28;
        private PanelEx _pnl_days_45;
        private LabelEx _LabelEx48;
        private PanelEx _pnl_days_06;
        private Label _Label8;
        private PanelEx _pnl_days_54;
        private LabelEx _LabelEx19;
        private PanelEx _pnl_days_35;
        private LabelEx _LabelEx41;
        private LabelEx _lbl_sat;
        private PanelEx _pnl_days_44;
        private LabelEx _LabelEx47;
        private PanelEx _pnl_days_53;
        private LabelEx _LabelEx18;
        private PanelEx _pnl_days_25;
        private LabelEx _LabelEx34;
        private PanelEx _pnl_days_05;
        private Label _Label7;
        private PanelEx _pnl_days_34;
        private LabelEx _LabelEx40;
        private PanelEx _pnl_days_52;
        private LabelEx _LabelEx17;
        private PanelEx _pnl_days_43;
        private PanelEx _pnl_days_15;
        private LabelEx _LabelEx27;
        private LabelEx _lbl_fri;
        private PanelEx _pnl_days_51;
        private PanelEx _pnl_days_24;
        private LabelEx _LabelEx33;
        private PanelEx _pnl_days_50;
        private LabelEx _LabelEx15;
        private PanelEx _pnl_days_42;
        private PanelEx _pnl_days_33;
        private LabelEx _LabelEx39;
        private PanelEx _pnl_days_04;
        private Label _Label6;
        private LabelEx _lbl_thu;
        private PanelEx _pnl_days_41;
        private LabelEx _LabelEx44;
        private PanelEx _pnl_days_14;
        private LabelEx _LabelEx26;
        private PanelEx _pnl_days_40;
        private LabelEx _LabelEx43;
        private PanelEx _pnl_days_32;
        private LabelEx _LabelEx38;
        private PanelEx _pnl_days_23;
        private LabelEx _LabelEx32;
        private PanelEx _pnl_days_03;
        private Label _Label5;
        private LabelEx _lbl_wed;
        private PanelEx _pnl_days_31;
        private LabelEx _LabelEx37;
        private PanelEx _pnl_days_02;
        private Label _Label4;
        private PanelEx _pnl_days_30;
        private LabelEx _LabelEx36;
        private PanelEx _pnl_days_22;
        private LabelEx _LabelEx31;
        private PanelEx _pnl_days_13;
        private LabelEx _LabelEx25;
        private LabelEx _lbl_tue;
        private PanelEx _pnl_days_21;
        private LabelEx _LabelEx30;
        private LabelEx _lbl_mon;
        private PanelEx _pnl_days_20;
        private LabelEx _LabelEx29;
        private PanelEx _pnl_days_12;
        private LabelEx _LabelEx24;
        private PanelEx _pnl_days_00;
        private Label _Label2;
        private LabelEx _lbl_sun;
        private PanelEx _pnl_days_10;
        private LabelEx _LabelEx22;
        private PanelEx _pnl_days_11;
        private LabelEx _LabelEx23;
        private LabelEx _LabelEx46;
        private LabelEx _LabelEx16;
        private LabelEx _LabelEx45;
        private PanelEx _pnl_days_01;
        private Label _Label3;
        private C1.Win.C1SuperTooltip.C1SuperTooltip _C1SuperTooltip1;
        private Button _btn_prevmonth;
        private Button _btn_nextmonth;
        private Button _btn_today;
        private Timer _Timer1;

        internal virtual LabelEx lbl_header
        {
            get
            {
                return _lbl_header;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _lbl_header = value;
            }
        }

        internal virtual PanelEx pnl_days_56
        {
            get
            {
                return _pnl_days_56;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _pnl_days_56 = value;
            }
        }

        internal virtual LabelEx LabelEx21
        {
            get
            {
                return _LabelEx21;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _LabelEx21 = value;
            }
        }

        internal virtual PanelEx pnl_days_46
        {
            get
            {
                return _pnl_days_46;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _pnl_days_46 = value;
            }
        }

        internal virtual LabelEx LabelEx49
        {
            get
            {
                return _LabelEx49;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _LabelEx49 = value;
            }
        }

        internal virtual PanelEx pnl_days_36
        {
            get
            {
                return _pnl_days_36;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _pnl_days_36 = value;
            }
        }

        internal virtual LabelEx LabelEx42
        {
            get
            {
                return _LabelEx42;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _LabelEx42 = value;
            }
        }

        internal virtual PanelEx pnl_days_26
        {
            get
            {
                return _pnl_days_26;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _pnl_days_26 = value;
            }
        }

        internal virtual LabelEx LabelEx35
        {
            get
            {
                return _LabelEx35;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _LabelEx35 = value;
            }
        }

        internal virtual PanelEx pnl_days_55
        {
            get
            {
                return _pnl_days_55;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _pnl_days_55 = value;
            }
        }

        internal virtual LabelEx LabelEx20
        {
            get
            {
                return _LabelEx20;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _LabelEx20 = value;
            }
        }

        internal virtual PanelEx pnl_days_16
        {
            get
            {
                return _pnl_days_16;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _pnl_days_16 = value;
            }
        }

        internal virtual LabelEx LabelEx28
        {
            get
            {
                return _LabelEx28;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _LabelEx28 = value;
            }
        }

        internal virtual PanelEx pnl_days_45
        {
            get
            {
                return _pnl_days_45;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _pnl_days_45 = value;
            }
        }

        internal virtual LabelEx LabelEx48
        {
            get
            {
                return _LabelEx48;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _LabelEx48 = value;
            }
        }

        internal virtual PanelEx pnl_days_06
        {
            get
            {
                return _pnl_days_06;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _pnl_days_06 = value;
            }
        }

        internal virtual Label Label8
        {
            get
            {
                return _Label8;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _Label8 = value;
            }
        }

        internal virtual PanelEx pnl_days_54
        {
            get
            {
                return _pnl_days_54;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _pnl_days_54 = value;
            }
        }

        internal virtual LabelEx LabelEx19
        {
            get
            {
                return _LabelEx19;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _LabelEx19 = value;
            }
        }

        internal virtual PanelEx pnl_days_35
        {
            get
            {
                return _pnl_days_35;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _pnl_days_35 = value;
            }
        }

        internal virtual LabelEx LabelEx41
        {
            get
            {
                return _LabelEx41;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _LabelEx41 = value;
            }
        }

        internal virtual LabelEx lbl_sat
        {
            get
            {
                return _lbl_sat;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _lbl_sat = value;
            }
        }

        internal virtual PanelEx pnl_days_44
        {
            get
            {
                return _pnl_days_44;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _pnl_days_44 = value;
            }
        }

        internal virtual LabelEx LabelEx47
        {
            get
            {
                return _LabelEx47;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _LabelEx47 = value;
            }
        }

        internal virtual PanelEx pnl_days_53
        {
            get
            {
                return _pnl_days_53;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _pnl_days_53 = value;
            }
        }

        internal virtual LabelEx LabelEx18
        {
            get
            {
                return _LabelEx18;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _LabelEx18 = value;
            }
        }

        internal virtual PanelEx pnl_days_25
        {
            get
            {
                return _pnl_days_25;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _pnl_days_25 = value;
            }
        }

        internal virtual LabelEx LabelEx34
        {
            get
            {
                return _LabelEx34;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _LabelEx34 = value;
            }
        }

        internal virtual PanelEx pnl_days_05
        {
            get
            {
                return _pnl_days_05;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _pnl_days_05 = value;
            }
        }

        internal virtual Label Label7
        {
            get
            {
                return _Label7;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _Label7 = value;
            }
        }

        internal virtual PanelEx pnl_days_34
        {
            get
            {
                return _pnl_days_34;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _pnl_days_34 = value;
            }
        }

        internal virtual LabelEx LabelEx40
        {
            get
            {
                return _LabelEx40;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _LabelEx40 = value;
            }
        }

        internal virtual PanelEx pnl_days_52
        {
            get
            {
                return _pnl_days_52;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _pnl_days_52 = value;
            }
        }

        internal virtual LabelEx LabelEx17
        {
            get
            {
                return _LabelEx17;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _LabelEx17 = value;
            }
        }

        internal virtual PanelEx pnl_days_43
        {
            get
            {
                return _pnl_days_43;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _pnl_days_43 = value;
            }
        }

        internal virtual PanelEx pnl_days_15
        {
            get
            {
                return _pnl_days_15;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _pnl_days_15 = value;
            }
        }

        internal virtual LabelEx LabelEx27
        {
            get
            {
                return _LabelEx27;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _LabelEx27 = value;
            }
        }

        internal virtual LabelEx lbl_fri
        {
            get
            {
                return _lbl_fri;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _lbl_fri = value;
            }
        }

        internal virtual PanelEx pnl_days_51
        {
            get
            {
                return _pnl_days_51;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _pnl_days_51 = value;
            }
        }

        internal virtual PanelEx pnl_days_24
        {
            get
            {
                return _pnl_days_24;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _pnl_days_24 = value;
            }
        }

        internal virtual LabelEx LabelEx33
        {
            get
            {
                return _LabelEx33;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _LabelEx33 = value;
            }
        }

        internal virtual PanelEx pnl_days_50
        {
            get
            {
                return _pnl_days_50;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _pnl_days_50 = value;
            }
        }

        internal virtual LabelEx LabelEx15
        {
            get
            {
                return _LabelEx15;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _LabelEx15 = value;
            }
        }

        internal virtual PanelEx pnl_days_42
        {
            get
            {
                return _pnl_days_42;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _pnl_days_42 = value;
            }
        }

        internal virtual PanelEx pnl_days_33
        {
            get
            {
                return _pnl_days_33;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _pnl_days_33 = value;
            }
        }

        internal virtual LabelEx LabelEx39
        {
            get
            {
                return _LabelEx39;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _LabelEx39 = value;
            }
        }

        internal virtual PanelEx pnl_days_04
        {
            get
            {
                return _pnl_days_04;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _pnl_days_04 = value;
            }
        }

        internal virtual Label Label6
        {
            get
            {
                return _Label6;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _Label6 = value;
            }
        }

        internal virtual LabelEx lbl_thu
        {
            get
            {
                return _lbl_thu;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _lbl_thu = value;
            }
        }

        internal virtual PanelEx pnl_days_41
        {
            get
            {
                return _pnl_days_41;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _pnl_days_41 = value;
            }
        }

        internal virtual LabelEx LabelEx44
        {
            get
            {
                return _LabelEx44;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _LabelEx44 = value;
            }
        }

        internal virtual PanelEx pnl_days_14
        {
            get
            {
                return _pnl_days_14;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _pnl_days_14 = value;
            }
        }

        internal virtual LabelEx LabelEx26
        {
            get
            {
                return _LabelEx26;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _LabelEx26 = value;
            }
        }

        internal virtual PanelEx pnl_days_40
        {
            get
            {
                return _pnl_days_40;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _pnl_days_40 = value;
            }
        }

        internal virtual LabelEx LabelEx43
        {
            get
            {
                return _LabelEx43;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _LabelEx43 = value;
            }
        }

        internal virtual PanelEx pnl_days_32
        {
            get
            {
                return _pnl_days_32;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _pnl_days_32 = value;
            }
        }

        internal virtual LabelEx LabelEx38
        {
            get
            {
                return _LabelEx38;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _LabelEx38 = value;
            }
        }

        internal virtual PanelEx pnl_days_23
        {
            get
            {
                return _pnl_days_23;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _pnl_days_23 = value;
            }
        }

        internal virtual LabelEx LabelEx32
        {
            get
            {
                return _LabelEx32;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _LabelEx32 = value;
            }
        }

        internal virtual PanelEx pnl_days_03
        {
            get
            {
                return _pnl_days_03;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _pnl_days_03 = value;
            }
        }

        internal virtual Label Label5
        {
            get
            {
                return _Label5;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _Label5 = value;
            }
        }

        internal virtual LabelEx lbl_wed
        {
            get
            {
                return _lbl_wed;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _lbl_wed = value;
            }
        }

        internal virtual PanelEx pnl_days_31
        {
            get
            {
                return _pnl_days_31;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _pnl_days_31 = value;
            }
        }

        internal virtual LabelEx LabelEx37
        {
            get
            {
                return _LabelEx37;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _LabelEx37 = value;
            }
        }

        internal virtual PanelEx pnl_days_02
        {
            get
            {
                return _pnl_days_02;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _pnl_days_02 = value;
            }
        }

        internal virtual Label Label4
        {
            get
            {
                return _Label4;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _Label4 = value;
            }
        }

        internal virtual PanelEx pnl_days_30
        {
            get
            {
                return _pnl_days_30;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _pnl_days_30 = value;
            }
        }

        internal virtual LabelEx LabelEx36
        {
            get
            {
                return _LabelEx36;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _LabelEx36 = value;
            }
        }

        internal virtual PanelEx pnl_days_22
        {
            get
            {
                return _pnl_days_22;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _pnl_days_22 = value;
            }
        }

        internal virtual LabelEx LabelEx31
        {
            get
            {
                return _LabelEx31;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _LabelEx31 = value;
            }
        }

        internal virtual PanelEx pnl_days_13
        {
            get
            {
                return _pnl_days_13;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _pnl_days_13 = value;
            }
        }

        internal virtual LabelEx LabelEx25
        {
            get
            {
                return _LabelEx25;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _LabelEx25 = value;
            }
        }

        internal virtual LabelEx lbl_tue
        {
            get
            {
                return _lbl_tue;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _lbl_tue = value;
            }
        }

        internal virtual PanelEx pnl_days_21
        {
            get
            {
                return _pnl_days_21;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _pnl_days_21 = value;
            }
        }

        internal virtual LabelEx LabelEx30
        {
            get
            {
                return _LabelEx30;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _LabelEx30 = value;
            }
        }

        internal virtual LabelEx lbl_mon
        {
            get
            {
                return _lbl_mon;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _lbl_mon = value;
            }
        }

        internal virtual PanelEx pnl_days_20
        {
            get
            {
                return _pnl_days_20;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _pnl_days_20 = value;
            }
        }

        internal virtual LabelEx LabelEx29
        {
            get
            {
                return _LabelEx29;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _LabelEx29 = value;
            }
        }

        internal virtual PanelEx pnl_days_12
        {
            get
            {
                return _pnl_days_12;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _pnl_days_12 = value;
            }
        }

        internal virtual LabelEx LabelEx24
        {
            get
            {
                return _LabelEx24;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _LabelEx24 = value;
            }
        }

        internal virtual PanelEx pnl_days_00
        {
            get
            {
                return _pnl_days_00;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _pnl_days_00 = value;
            }
        }

        internal virtual Label Label2
        {
            get
            {
                return _Label2;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _Label2 = value;
            }
        }

        internal virtual LabelEx lbl_sun
        {
            get
            {
                return _lbl_sun;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _lbl_sun = value;
            }
        }

        internal virtual PanelEx pnl_days_10
        {
            get
            {
                return _pnl_days_10;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _pnl_days_10 = value;
            }
        }

        internal virtual LabelEx LabelEx22
        {
            get
            {
                return _LabelEx22;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _LabelEx22 = value;
            }
        }

        internal virtual PanelEx pnl_days_11
        {
            get
            {
                return _pnl_days_11;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _pnl_days_11 = value;
            }
        }

        internal virtual LabelEx LabelEx23
        {
            get
            {
                return _LabelEx23;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _LabelEx23 = value;
            }
        }

        internal virtual LabelEx LabelEx46
        {
            get
            {
                return _LabelEx46;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _LabelEx46 = value;
            }
        }

        internal virtual LabelEx LabelEx16
        {
            get
            {
                return _LabelEx16;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _LabelEx16 = value;
            }
        }

        internal virtual LabelEx LabelEx45
        {
            get
            {
                return _LabelEx45;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _LabelEx45 = value;
            }
        }

        internal virtual PanelEx pnl_days_01
        {
            get
            {
                return _pnl_days_01;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _pnl_days_01 = value;
            }
        }

        internal virtual Label Label3
        {
            get
            {
                return _Label3;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _Label3 = value;
            }
        }

        internal virtual C1.Win.C1SuperTooltip.C1SuperTooltip C1SuperTooltip1
        {
            get
            {
                return _C1SuperTooltip1;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                _C1SuperTooltip1 = value;
            }
        }

        internal virtual Button btn_prevmonth
        {
            get
            {
                return _btn_prevmonth;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                MouseEventHandler __btn_prevmonth_MouseUp = this.btn_prevmonth_MouseUp;
                MouseEventHandler __btn_prevmonth_MouseDown = this.btn_prevmonth_MouseDown;
                PreviewKeyDownEventHandler __btn_prevmonth_PreviewKeyDown = this.UserCtrlCalendarLarge_PreviewKeyDown;
                EventHandler __btn_prevmonth_Click = this.btn_prevmonth_Click;
                if (_btn_prevmonth != null)
                {
                    _btn_prevmonth.MouseUp -= __btn_prevmonth_MouseUp;
                    _btn_prevmonth.MouseDown -= __btn_prevmonth_MouseDown;
                    _btn_prevmonth.PreviewKeyDown -= __btn_prevmonth_PreviewKeyDown;
                    _btn_prevmonth.Click -= __btn_prevmonth_Click;
                }

                _btn_prevmonth = value;
                if (_btn_prevmonth != null)
                {
                    _btn_prevmonth.MouseUp += __btn_prevmonth_MouseUp;
                    _btn_prevmonth.MouseDown += __btn_prevmonth_MouseDown;
                    _btn_prevmonth.PreviewKeyDown += __btn_prevmonth_PreviewKeyDown;
                    _btn_prevmonth.Click += __btn_prevmonth_Click;
                }
            }
        }

        internal virtual Button btn_nextmonth
        {
            get
            {
                return _btn_nextmonth;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                MouseEventHandler __btn_nextmonth_MouseUp = this.btn_prevmonth_MouseUp;
                MouseEventHandler __btn_nextmonth_MouseDown = this.btn_prevmonth_MouseDown;
                PreviewKeyDownEventHandler __btn_nextmonth_PreviewKeyDown = this.UserCtrlCalendarLarge_PreviewKeyDown;
                EventHandler __btn_nextmonth_Click = this.btn_nextmonth_Click;
                if (_btn_nextmonth != null)
                {
                    _btn_nextmonth.MouseUp -= __btn_nextmonth_MouseUp;
                    _btn_nextmonth.MouseDown -= __btn_nextmonth_MouseDown;
                    _btn_nextmonth.PreviewKeyDown -= __btn_nextmonth_PreviewKeyDown;
                    _btn_nextmonth.Click -= __btn_nextmonth_Click;
                }

                _btn_nextmonth = value;
                if (_btn_nextmonth != null)
                {
                    _btn_nextmonth.MouseUp += __btn_nextmonth_MouseUp;
                    _btn_nextmonth.MouseDown += __btn_nextmonth_MouseDown;
                    _btn_nextmonth.PreviewKeyDown += __btn_nextmonth_PreviewKeyDown;
                    _btn_nextmonth.Click += __btn_nextmonth_Click;
                }
            }
        }

        internal virtual Button btn_today
        {
            get
            {
                return _btn_today;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                EventHandler __btn_today_Click = this.btn_today_Click;
                if (_btn_today != null)
                {
                    _btn_today.Click -= __btn_today_Click;
                }

                _btn_today = value;
                if (_btn_today != null)
                {
                    _btn_today.Click += __btn_today_Click;
                }
            }
        }

        internal virtual Timer Timer1
        {
            get
            {
                return _Timer1;
            }

            [MethodImpl (MethodImplOptions.Synchronized)]
            set
            {
                EventHandler __Timer1_Tick = this.Timer1_Tick;
                if (_Timer1 != null)
                {
                    _Timer1.Tick -= __Timer1_Tick;
                }

                _Timer1 = value;
                if (_Timer1 != null)
                {
                    _Timer1.Tick += __Timer1_Tick;
                }
            }
        }

        public delegate void DateClickEventHandler(object sender, EventArgs e);

        public delegate void DateDoubleClickEventHandler(object sender, EventArgs e);

        public delegate void DateChangedEventHandler(object sender, EventArgs e);

        public delegate void ReserveLabelClickEventHandler(object sender, EventArgs e);

        public delegate void ToDoClickEventHandler(object sender, EventArgs e);

        private string _StartDate;
        private string _LastDate;

        private Color _ColorSunday;
        private Color _ColorMonday;
        private Color _ColorTuesday;
        private Color _ColorWednesday;
        private Color _ColorThursday;
        private Color _ColorFriday;
        private Color _ColorSaturday;

        private Color _BackColorSunday;
        private Color _BackColorMonday;
        private Color _BackColorTuesday;
        private Color _BackColorWednesday;
        private Color _BackColorThursday;
        private Color _BackColorFriday;
        private Color _BackColorSaturday;
        private Color _HolidaysColor;
        private string[] _Holidays;
        private string[] _AmClose;
        private string[] _PmClose;
        private DayOfWeek[] _AlldayClose;
        private Color _CloseColor;

        private string[] _ScheduledDay;
        private Color _SelectedBorderColor;
        private bool _StartSunday;
        private bool _IsRepeat;
        private Color _TodayColor;

        private Color _HeaderForeColor;
        private Color _HeaderBackColor;

        public string StartDate
        {
            get
            {
                return _StartDate;
            }

            set
            {
                _StartDate = value;
            }
        }

        public string LastDate
        {
            get
            {
                return _LastDate;
            }

            set
            {
                _LastDate = value;
            }
        }

        public Color ColorSunday
        {
            get
            {
                return _ColorSunday;
            }

            set
            {
                _ColorSunday = value;
            }
        }

        public Color ColorMonday
        {
            get
            {
                return _ColorMonday;
            }

            set
            {
                _ColorMonday = value;
            }
        }

        public Color ColorTuesday
        {
            get
            {
                return _ColorTuesday;
            }

            set
            {
                _ColorTuesday = value;
            }
        }

        public Color ColorWednesday
        {
            get
            {
                return _ColorWednesday;
            }

            set
            {
                _ColorWednesday = value;
            }
        }

        public Color ColorThursday
        {
            get
            {
                return _ColorThursday;
            }

            set
            {
                _ColorThursday = value;
            }
        }

        public Color ColorFriday
        {
            get
            {
                return _ColorFriday;
            }

            set
            {
                _ColorFriday = value;
            }
        }

        public Color ColorSaturday
        {
            get
            {
                return _ColorSaturday;
            }

            set
            {
                _ColorSaturday = value;
            }
        }

        public Color BackColorSunday
        {
            get
            {
                return _BackColorSunday;
            }

            set
            {
                _BackColorSunday = value;
            }
        }

        public Color BackColorMonday
        {
            get
            {
                return _BackColorMonday;
            }

            set
            {
                _BackColorMonday = value;
            }
        }

        public Color BackColorTuesday
        {
            get
            {
                return _BackColorTuesday;
            }

            set
            {
                _BackColorTuesday = value;
            }
        }

        public Color BackColorWednesday
        {
            get
            {
                return _BackColorWednesday;
            }

            set
            {
                _BackColorWednesday = value;
            }
        }

        public Color BackColorThursday
        {
            get
            {
                return _BackColorThursday;
            }

            set
            {
                _BackColorThursday = value;
            }
        }

        public Color BackColorFriday
        {
            get
            {
                return _BackColorFriday;
            }

            set
            {
                _BackColorFriday = value;
            }
        }

        public Color BackColorSaturday
        {
            get
            {
                return _BackColorSaturday;
            }

            set
            {
                _BackColorSaturday = value;
            }
        }

        public string[] Holidays
        {
            get
            {
                return _Holidays;
            }

            set
            {
                _Holidays = value;
            }
        }

        public Color HolidaysColor
        {
            get
            {
                return _HolidaysColor;
            }

            set
            {
                _HolidaysColor = value;
            }
        }

        public string[] AmClose
        {
            get
            {
                return _AmClose;
            }

            set
            {
                _AmClose = value;
            }
        }

        public string[] PmClose
        {
            get
            {
                return _PmClose;
            }

            set
            {
                _PmClose = value;
            }
        }

        public DayOfWeek[] AlldayClose
        {
            get
            {
                return _AlldayClose;
            }

            set
            {
                _AlldayClose = value;
            }
        }

        public Color CloseColor
        {
            get
            {
                return _CloseColor;
            }

            set
            {
                _CloseColor = value;
            }
        }

        public string[] ScheduledDay
        {
            get
            {
                return _ScheduledDay;
            }

            set
            {
                _ScheduledDay = value;
                if (_IsInitialized)
                {
                    DrawCalendar(_SelectedDate);
                }
            }
        }

        public Color SelectedBorderColor
        {
            get
            {
                return _SelectedBorderColor;
            }

            set
            {
                _SelectedBorderColor = value;
            }
        }

        public bool StartSunday
        {
            get
            {
                return _StartSunday;
            }

            set
            {
                _StartSunday = value;
            }
        }

        public Color HeaderForeColor
        {
            get
            {
                return _HeaderForeColor;
            }

            set
            {
                _HeaderForeColor = value;
            }
        }

        public Color HeaderBackColor
        {
            get
            {
                return _HeaderBackColor;
            }

            set
            {
                _HeaderBackColor = value;
                Invalidate();
            }
        }

        public string SelectedDay
        {
            get
            {
                return _SelectedDate.ToString("yyyy/M/d");
            }

            set
            {
                try
                {
                    _SelectedDate = DateTime.Parse(value);
                    if (_IsInitialized == true)
                    {
                        DateSplit(_SelectedDate);
                        if (DateChanged != null)
                        {
                            DateChanged(this, new EventArgs());
                        }
                    }
                }
                catch (Exception)
                {
                }
            }
        }

        public event DateClickEventHandler DateClick;

        public event DateDoubleClickEventHandler DateDoubleClick;

        public event DateChangedEventHandler DateChanged;

        public event ReserveLabelClickEventHandler ReserveLabelClick;

        public event ToDoClickEventHandler ToDoClick;

        private PanelCalendar[,] _PanelCalendar;
        private LabelCalendar[,] _LabelCalendar;
        private List<LabelEx>[,] _lblReserveList;
        private LabelEx[,] _lblToDoList;
        private Color _LineColor;

        private DateTime _SelectedDate;

        private LabelCalendar lblSelected_Day;

        private LabelCalendar _SelectedLabel;

        private Button _cals_cells_needs_init;
        private bool _IsInitialized;
        private DataTable _CalReserveTable;
        private DataTable _CalToDoTable;

        private void lblDay_DoubleClick(object sender, MouseEventArgs e)
        {
            if (DateDoubleClick != null)
            {
                DateDoubleClick(sender, e);
            }
        }

        private void lblReserve_Click(object sender, EventArgs e)
        {
            if (ReserveLabelClick != null)
            {
                ReserveLabelClick(sender, e);
            }

            string tag = ((Control)sender).Tag.ToString();
            string dateTime = tag.Split(',')[1];
            SelectedDay = dateTime.Split(' ')[0];
        }

        private void lblReserve_MouseEnter(object sender, EventArgs e)
        {
            LabelEx lbl = (LabelEx)sender;
            Color back = lbl.BackColor;
            lbl.BorderColor = Color.FromArgb(back.R ^ 112, back.G ^ 112, back.B ^ 112);
            lbl.BorderWidth = 2f;
        }

        private void lblReserve_MouseLeave(object sender, EventArgs e)
        {
            LabelEx lbl = (LabelEx)sender;
            lbl.BorderColor = _LineColor;
            lbl.BorderWidth = 1f;
        }

        private void lblToDo_Click(object sender, EventArgs e)
        {
            if (ToDoClick != null)
            {
                ToDoClick(sender, e);
            }
        }

        private void CreateCalendarCells()
        {
            for (int row = 0; row <= 5; row++)
            {
                for (int col = 0; col <= 6; col++)
                {
                    PanelCalendar pnlDay = new PanelCalendar();
                    pnlDay.Size = new Size(170, 90);
                    pnlDay.BorderColor = Color.Transparent;
                    pnlDay.BackColor = Color.Transparent;
                    pnlDay.Location = new Point(169 * col, 89 * row + 89);

                    LabelCalendar lblDay = new LabelCalendar();
                    lblDay.Font = new Font("", 16f, FontStyle.Regular);
                    lblDay.Size = new Size(170, 90);
                    lblDay.Location = new Point(0, 0);
                    lblDay.BorderWidth = 1f;
                    lblDay.BorderColor = Color.Silver;
                    lblDay.Click += (s, ev) => lblDay_Click(s, (MouseEventArgs)ev);
                    lblDay.DoubleClick += (s, ev) => lblDay_DoubleClick(s, (MouseEventArgs)ev);
                    lblDay.MouseHover += lblDay_MouseHover;
                    lblDay.MouseLeave += lblDay_MouseLeave;
                    pnlDay.Controls.Add(lblDay);

                    List<LabelEx> reserveLabels = new List<LabelEx>();
                    for (int i = 0; i <= 2; i++)
                    {
                        LabelEx lblReserve = new LabelEx();
                        lblReserve.Marker = true;
                        lblReserve.MarkerWidth = 15;
                        lblReserve.Size = new Size(158, 17);
                        lblReserve.Location = new Point(5, 30 + i * 20);
                        lblReserve.BackColor = Color.White;
                        lblReserve.BorderColor = _LineColor;
                        lblReserve.BorderWidth = 1f;
                        lblReserve.TextAlign = ContentAlignment.MiddleLeft;
                        lblReserve.Visible = false;
                        lblReserve.Click += lblReserve_Click;
                        lblReserve.MouseEnter += lblReserve_MouseEnter;
                        lblReserve.MouseLeave += lblReserve_MouseLeave;
                        reserveLabels.Add(lblReserve);
                    }

                    for (int i = 0; i <= 2; i++)
                    {
                        pnlDay.Controls.Add(reserveLabels[i]);
                        reserveLabels[i].BringToFront();
                    }

                    LabelEx lblToDo = new LabelEx();
                    lblToDo.Text = "";
                    lblToDo.Font = new Font("", 9f, FontStyle.Regular);
                    lblToDo.BorderColor = Color.Transparent;
                    lblToDo.TextAlign = ContentAlignment.MiddleCenter;
                    lblToDo.Location = new Point(110, 5);
                    lblToDo.Size = new Size(53, 22);
                    lblToDo.BackColor = Color.LightPink;
                    lblToDo.Visible = false;
                    lblToDo.Click += lblToDo_Click;
                    pnlDay.Controls.Add(lblToDo);
                    lblToDo.BringToFront();

                    this.Controls.Add(pnlDay);
                    _LabelCalendar[row, col] = lblDay;
                    _lblReserveList[row, col] = reserveLabels;
                    _lblToDoList[row, col] = lblToDo;
                    _PanelCalendar[row, col] = pnlDay;
                }
            }
        }

        public void SetReserveData()
        {
            for (int row = 0; row <= 5; row++)
            {
                for (int col = 0; col <= 6; col++)
                {
                    List<LabelEx> reserveLabels = _lblReserveList[row, col];
                    for (int i = 0; i <= 2; i++)
                    {
                        reserveLabels[i].Visible = false;
                    }
                    _lblToDoList[row, col].Visible = false;
                }
            }

            _CalReserveTable.Clear();
            string sql = "" + ModDB.TBL_RESERVE;
            SqlDataAdapter adapter = new SqlDataAdapter(sql, ModDB.ConnectionString);
            adapter.Fill(_CalReserveTable);

            for (int row = 0; row <= 5; row++)
            {
                for (int col = 0; col <= 6; col++)
                {
                    DateTime cellDate = Conversions.ToDate(_LabelCalendar[row, col].Tag.ToString());
                    DataRow[] rows = _CalReserveTable.Select("" + cellDate.ToString("yyyy/M/d") + "", "");
                    List<LabelEx> reserveLabels = _lblReserveList[row, col];
                    if (rows.Length == 0)
                    {
                        continue;
                    }

                    int compare = DateTime.Compare(DateTime.Today, cellDate);
                    if (compare > 0)
                    {
                        int count = rows.Length <= 3 ? rows.Length : 3;
                        for (int i = 0; i <= count - 1; i++)
                        {
                            LabelEx lbl = reserveLabels[i];
                            lbl.BackColor = Color.LightGray;
                            lbl.ForeColor = Color.Gray;
                            lbl.MarkerColor = ModLabelColor.GetLabelColor(Conversions.ToInteger(rows[i][""]));
                            object timeText = !rows[i][""].Equals("") ? rows[i][""] : "";
                            lbl.Text = timeText + "" + rows[i][""] + rows[i][""];
                            lbl.Tag = rows[i][""] + "" + rows[i][""] + "" + rows[i][""];
                            reserveLabels[i].Visible = true;
                        }
                    }
                    else if (compare == 0)
                    {
                        List<DataRow> upcoming = new List<DataRow>();
                        foreach (DataRow dr in rows)
                        {
                            string time = Convert.IsDBNull(dr[""]) ? "" : Conversions.ToString(dr[""]);
                            if (time.Equals(""))
                            {
                                upcoming.Add(dr);
                            }
                            else
                            {
                                DateTime reserveTime = DateTime.Parse(DateTime.Today.ToString("yyyy/M/d") + "" + time);
                                if (DateTime.Compare(DateTime.Now, reserveTime) <= 0)
                                {
                                    upcoming.Add(dr);
                                }
                            }
                        }

                        rows = upcoming.ToArray();
                        int count = rows.Length <= 3 ? rows.Length : 3;
                        for (int i = 0; i <= count - 1; i++)
                        {
                            LabelEx lbl = reserveLabels[i];
                            lbl.BackColor = Color.White;
                            lbl.ForeColor = Color.Black;
                            lbl.BorderColor = _LineColor;
                            lbl.MarkerColor = ModLabelColor.GetLabelColor(Conversions.ToInteger(rows[i][""]));
                            object timeText = !rows[i][""].Equals("") ? rows[i][""] : "";
                            lbl.Text = timeText + "" + rows[i][""] + rows[i][""];
                            lbl.Tag = rows[i][""] + "" + rows[i][""] + "" + rows[i][""];
                            reserveLabels[i].Visible = true;
                        }
                    }
                    else if (compare < 0)
                    {
                        int count = rows.Length <= 3 ? rows.Length : 3;
                        for (int i = 0; i <= count - 1; i++)
                        {
                            LabelEx lbl = reserveLabels[i];
                            lbl.BackColor = Color.White;
                            lbl.ForeColor = Color.Black;
                            lbl.BorderColor = _LineColor;
                            lbl.MarkerColor = ModLabelColor.GetLabelColor(Conversions.ToInteger(rows[i][""]));
                            object timeText = !rows[i][""].Equals("") ? rows[i][""] : "";
                            lbl.Text = timeText + "" + rows[i][""] + rows[i][""];
                            lbl.Tag = rows[i][""] + "" + rows[i][""] + "" + rows[i][""];
                            reserveLabels[i].Visible = true;
                        }
                    }
                }
            }
        }

        public void SetToDoData()
        {
            _CalToDoTable.Clear();
            string sql = "" + ModDB.TBL_TODO;
            SqlDataAdapter adapter = new SqlDataAdapter(sql, ModDB.ConnectionString);
            adapter.Fill(_CalToDoTable);

            for (int row = 0; row <= 5; row++)
            {
                for (int col = 0; col <= 6; col++)
                {
                    DataRow[] rows = _CalToDoTable.Select("" + _LabelCalendar[row, col].Tag.ToString() + "");
                    if (rows.Length != 0 && !rows[0].Equals(""))
                    {
                        _lblToDoList[row, col].Tag = _LabelCalendar[row, col].Tag.ToString();
                        _lblToDoList[row, col].Visible = true;
                    }
                    else
                    {
                        _lblToDoList[row, col].Visible = false;
                    }
                }
            }
        }

        private void btn_prevmonth_Click(object sender, EventArgs e)
        {
            DateTime newDate = _SelectedDate.AddMonths(-1);
            int startYear = Conversions.ToInteger(_StartDate.Split('/')[0]);
            int startMonth = Conversions.ToInteger(_StartDate.Split('/')[1]);
            if (newDate.Year > startYear || (newDate.Year == startYear && newDate.Month > startMonth))
            {
                _SelectedDate = newDate;
                DrawCalendar(newDate);
                SetReserveData();
                SetToDoData();
                if (DateChanged != null)
                {
                    DateChanged(sender, e);
                }
            }
            else if (newDate.Year == startYear && newDate.Month == startMonth)
            {
                int startDay = Conversions.ToInteger(_StartDate.Split('/')[2]);
                if (newDate.Day < startDay)
                {
                    newDate = new DateTime(newDate.Year, newDate.Month, startDay);
                }
                _SelectedDate = newDate;
                DrawCalendar(newDate);
                SetReserveData();
                SetToDoData();
                if (DateChanged != null)
                {
                    DateChanged(sender, e);
                }
            }
        }

        private void btn_nextmonth_Click(object sender, EventArgs e)
        {
            DateTime newDate = _SelectedDate.AddMonths(1);
            int lastYear = Conversions.ToInteger(_LastDate.Split('/')[0]);
            int lastMonth = Conversions.ToInteger(_LastDate.Split('/')[1]);
            if (newDate.Year < lastYear || (newDate.Year == lastYear && newDate.Month < lastMonth))
            {
                _SelectedDate = newDate;
                DrawCalendar(newDate);
                SetReserveData();
                SetToDoData();
                if (DateChanged != null)
                {
                    DateChanged(sender, e);
                }
            }
            else if (newDate.Year == lastYear && newDate.Month == lastMonth)
            {
                int lastDay = Conversions.ToInteger(_LastDate.Split('/')[2]);
                if (newDate.Day > lastDay)
                {
                    newDate = new DateTime(newDate.Year, newDate.Month, lastDay);
                }
                _SelectedDate = newDate;
                DrawCalendar(newDate);
                SetReserveData();
                SetToDoData();
                if (DateChanged != null)
                {
                    DateChanged(sender, e);
                }
            }
        }

        private void UserCtrlCalendarLarge_PreviewKeyDown(object sender, PreviewKeyDownEventArgs e)
        {
            switch (e.KeyCode)
            {
                case Keys.Left:
                case Keys.Up:
                case Keys.Right:
                case Keys.Down:
                    MoveByArrowKey(e);
                    e.IsInputKey = true;
                    break;
            }
        }

        private void MoveByArrowKey(PreviewKeyDownEventArgs e)
        {
            DateTime newDate = default(DateTime);
            switch (e.KeyCode)
            {
                case Keys.Left:
                    newDate = _SelectedDate.AddDays(-1d);
                    break;
                case Keys.Up:
                    newDate = _SelectedDate.AddDays(-7d);
                    break;
                case Keys.Right:
                    newDate = _SelectedDate.AddDays(1d);
                    break;
                case Keys.Down:
                    newDate = _SelectedDate.AddDays(7d);
                    break;
            }

            if (DateTime.Compare(newDate, Conversions.ToDate(_StartDate)) >= 0 && DateTime.Compare(newDate, Conversions.ToDate(_LastDate)) <= 0)
            {
                DateSplit(newDate);
                if (DateChanged != null)
                {
                    DateChanged(lblSelected_Day, e);
                }
            }
        }

        protected override void OnMouseWheel(MouseEventArgs e)
        {
            DateTime newDate;
            if (e.Delta > 0)
            {
                newDate = _SelectedDate.AddDays(-7d);
            }
            else if (e.Delta < 0)
            {
                newDate = _SelectedDate.AddDays(7d);
            }
            else
            {
                return;
            }

            if (DateTime.Compare(newDate, Conversions.ToDate(_StartDate)) >= 0 && DateTime.Compare(newDate, Conversions.ToDate(_LastDate)) <= 0)
            {
                DateSplit(newDate);
                if (DateChanged != null)
                {
                    DateChanged(lblSelected_Day, e);
                }
            }
        }

        private void btn_today_Click(object sender, EventArgs e)
        {
            SelectedDay = DateTime.Today.ToString("yyyy/M/d");
        }
    }
}
