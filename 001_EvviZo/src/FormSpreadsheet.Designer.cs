using System;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System.Windows.Forms;
using C1.Win.C1FlexGrid;
using C1.Win.C1Command;

namespace EvviZo
{
    public partial class FormSpreadsheet : Form
    {

        // Form は Dispose をオーバーライドしてコンポーネント一覧をクリーンアップします。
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

        private Button _btnKillExcel;

        internal virtual Button btnKillExcel
        {
            get
            {
                return _btnKillExcel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                MouseEventHandler obj = btnKillExcel_MouseMove;
                EventHandler obj2 = btnKillExcel_MouseLeave;
                EventHandler obj3 = btnKillExcel_Click;

                if (_btnKillExcel != null)
                {
                    _btnKillExcel.MouseMove -= obj;
                    _btnKillExcel.MouseLeave -= obj2;
                    _btnKillExcel.Click -= obj3;
                }
                _btnKillExcel = value;
                if (_btnKillExcel != null)
                {
                    _btnKillExcel.MouseMove += obj;
                    _btnKillExcel.MouseLeave += obj2;
                    _btnKillExcel.Click += obj3;
                }
            }
        }

        private C1FlexGrid _flGridSchedule;

        internal virtual C1.Win.C1FlexGrid.C1FlexGrid flGridSchedule
        {
            get
            {
                return _flGridSchedule;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                MouseEventHandler obj = flGridSchedule_MouseClick;
                OwnerDrawCellEventHandler obj2 = flGridSchedule_OwnerDrawCell;
                RangeEventHandler obj3 = flGridSchedule_AfterSelChange1;
                RangeEventHandler obj4 = flGridSchedule_BeforeScroll;
                RangeEventHandler obj5 = flGridSchedule_AfterScroll;
                KeyEventHandler obj6 = flGridSchedule_KeyDown;
                RangeEventHandler obj7 = flGridSchedule_BeforeSelChange;
                if (_flGridSchedule != null)
                {
                    _flGridSchedule.MouseClick -= obj;
                    _flGridSchedule.OwnerDrawCell -= obj2;
                    _flGridSchedule.AfterSelChange -= obj3;
                    _flGridSchedule.BeforeScroll -= obj4;
                    _flGridSchedule.AfterScroll -= obj5;
                    _flGridSchedule.KeyDown -= obj6;
                    _flGridSchedule.BeforeSelChange -= obj7;
                }
                _flGridSchedule = value;
                if (_flGridSchedule != null)
                {
                    _flGridSchedule.MouseClick += obj;
                    _flGridSchedule.OwnerDrawCell += obj2;
                    _flGridSchedule.AfterSelChange += obj3;
                    _flGridSchedule.BeforeScroll += obj4;
                    _flGridSchedule.AfterScroll += obj5;
                    _flGridSchedule.KeyDown += obj6;
                    _flGridSchedule.BeforeSelChange += obj7;
                }
            }
        }

        private Button _btnMonth_Next;

        internal virtual Button btnMonth_Next
        {
            get
            {
                return _btnMonth_Next;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                MouseEventHandler obj = btnMonth_Next_MouseUp;
                if (_btnMonth_Next != null)
                {
                    _btnMonth_Next.MouseUp -= obj;
                }
                _btnMonth_Next = value;
                if (_btnMonth_Next != null)
                {
                    _btnMonth_Next.MouseUp += obj;
                }
            }
        }

        private Button _btnMonth_Prev;

        internal virtual Button btnMonth_Prev
        {
            get
            {
                return _btnMonth_Prev;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                MouseEventHandler obj = btnMonth_Prev_MouseUp;
                if (_btnMonth_Prev != null)
                {
                    _btnMonth_Prev.MouseUp -= obj;
                }
                _btnMonth_Prev = value;
                if (_btnMonth_Prev != null)
                {
                    _btnMonth_Prev.MouseUp += obj;
                }
            }
        }

        private Panel _pnlSheet;

        internal virtual Panel pnlSheet
        {
            get
            {
                return _pnlSheet;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnlSheet = value;
            }
        }

        private C1FlexGrid _flGridSchCell;

        internal virtual C1.Win.C1FlexGrid.C1FlexGrid flGridSchCell
        {
            get
            {
                return _flGridSchCell;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                OwnerDrawCellEventHandler obj = flGridSchCell_OwnerDrawCell;
                if (_flGridSchCell != null)
                {
                    _flGridSchCell.OwnerDrawCell -= obj;
                }
                _flGridSchCell = value;
                if (_flGridSchCell != null)
                {
                    _flGridSchCell.OwnerDrawCell += obj;
                }
            }
        }

        private Button _btnMonth_DayIndicater;

        internal virtual Button btnMonth_DayIndicater
        {
            get
            {
                return _btnMonth_DayIndicater;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                MouseEventHandler obj = btnMonth_DayIndicater_MouseUp;
                if (_btnMonth_DayIndicater != null)
                {
                    _btnMonth_DayIndicater.MouseUp -= obj;
                }
                _btnMonth_DayIndicater = value;
                if (_btnMonth_DayIndicater != null)
                {
                    _btnMonth_DayIndicater.MouseUp += obj;
                }
            }
        }

        private Panel _hp;

        internal virtual Panel hp
        {
            get
            {
                return _hp;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler obj = hp_VisibleChanged;
                if (_hp != null)
                {
                    _hp.VisibleChanged -= obj;
                }
                _hp = value;
                if (_hp != null)
                {
                    _hp.VisibleChanged += obj;
                }
            }
        }

        private TextBox _txtMonth_ScheduleMMdd;

        internal virtual TextBox txtMonth_ScheduleMMdd
        {
            get
            {
                return _txtMonth_ScheduleMMdd;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler obj = txtMonth_ScheduleMMdd_Enter;
                KeyEventHandler obj2 = txtMonth_ScheduleMMdd_KeyUp;
                MouseEventHandler obj3 = txtMonth_ScheduleMMdd_MouseUp;
                MouseEventHandler obj4 = txtMonth_ScheduleMMdd_MouseDown;
                if (_txtMonth_ScheduleMMdd != null)
                {
                    _txtMonth_ScheduleMMdd.Enter -= obj;
                    _txtMonth_ScheduleMMdd.KeyUp -= obj2;
                    _txtMonth_ScheduleMMdd.MouseUp -= obj3;
                    _txtMonth_ScheduleMMdd.MouseDown -= obj4;
                }
                _txtMonth_ScheduleMMdd = value;
                if (_txtMonth_ScheduleMMdd != null)
                {
                    _txtMonth_ScheduleMMdd.Enter += obj;
                    _txtMonth_ScheduleMMdd.KeyUp += obj2;
                    _txtMonth_ScheduleMMdd.MouseUp += obj3;
                    _txtMonth_ScheduleMMdd.MouseDown += obj4;
                }
            }
        }

        private Panel _pnlSchPart1;

        internal virtual Panel pnlSchPart1
        {
            get
            {
                return _pnlSchPart1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnlSchPart1 = value;
            }
        }

        private C1FlexGrid _flGridDayIndicater;

        internal virtual C1.Win.C1FlexGrid.C1FlexGrid flGridDayIndicater
        {
            get
            {
                return _flGridDayIndicater;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                OwnerDrawCellEventHandler obj = flGridDayIndicater_OwnerDrawCell;
                if (_flGridDayIndicater != null)
                {
                    _flGridDayIndicater.OwnerDrawCell -= obj;
                }
                _flGridDayIndicater = value;
                if (_flGridDayIndicater != null)
                {
                    _flGridDayIndicater.OwnerDrawCell += obj;
                }
            }
        }

        private Button _btnMonth_ResetCellProp;

        internal virtual Button btnMonth_ResetCellProp
        {
            get
            {
                return _btnMonth_ResetCellProp;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler obj = btnMonth_ResetCellProp_Click;
                if (_btnMonth_ResetCellProp != null)
                {
                    _btnMonth_ResetCellProp.Click -= obj;
                }
                _btnMonth_ResetCellProp = value;
                if (_btnMonth_ResetCellProp != null)
                {
                    _btnMonth_ResetCellProp.Click += obj;
                }
            }
        }

        private C1DockingTabPage _pagMain;

        internal virtual C1.Win.C1Command.C1DockingTabPage pagMain
        {
            get
            {
                return _pagMain;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pagMain = value;
            }
        }

        private C1DockingTabPage _pagSchedule;

        internal virtual C1.Win.C1Command.C1DockingTabPage pagSchedule
        {
            get
            {
                return _pagSchedule;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pagSchedule = value;
            }
        }

        private C1DockingTabPage _pagWork;

        internal virtual C1.Win.C1Command.C1DockingTabPage pagWork
        {
            get
            {
                return _pagWork;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pagWork = value;
            }
        }

        private C1DockingTab _dtabSchedule;

        internal virtual C1.Win.C1Command.C1DockingTab dtabSchedule
        {
            get
            {
                return _dtabSchedule;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler obj = dtabSchedule_SelectedIndexChanged;
                SelectedIndexChangingEventHandler obj2 = dtabSchedule_SelectedIndexChanging;
                if (_dtabSchedule != null)
                {
                    _dtabSchedule.SelectedIndexChanged -= obj;
                    _dtabSchedule.SelectedIndexChanging -= obj2;
                }
                _dtabSchedule = value;
                if (_dtabSchedule != null)
                {
                    _dtabSchedule.SelectedIndexChanged += obj;
                    _dtabSchedule.SelectedIndexChanging += obj2;
                }
            }
        }

        private Panel _pnlTimeTable;

        internal virtual Panel pnlTimeTable
        {
            get
            {
                return _pnlTimeTable;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnlTimeTable = value;
            }
        }

        private Button _btnSetSchedule;

        internal virtual Button btnSetSchedule
        {
            get
            {
                return _btnSetSchedule;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler obj = btnSetSchedule_Click;
                if (_btnSetSchedule != null)
                {
                    _btnSetSchedule.Click -= obj;
                }
                _btnSetSchedule = value;
                if (_btnSetSchedule != null)
                {
                    _btnSetSchedule.Click += obj;
                }
            }
        }

        private Button _btnClose;

        internal virtual Button btnClose
        {
            get
            {
                return _btnClose;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _btnClose = value;
            }
        }

        private Button _btnMonth_SchIndicS;

        internal virtual Button btnMonth_SchIndicS
        {
            get
            {
                return _btnMonth_SchIndicS;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                MouseEventHandler obj = btnMonth_SchIndicS_MouseUp;
                if (_btnMonth_SchIndicS != null)
                {
                    _btnMonth_SchIndicS.MouseUp -= obj;
                }
                _btnMonth_SchIndicS = value;
                if (_btnMonth_SchIndicS != null)
                {
                    _btnMonth_SchIndicS.MouseUp += obj;
                }
            }
        }

        private Button _btnMonth_SchIndicW;

        internal virtual Button btnMonth_SchIndicW
        {
            get
            {
                return _btnMonth_SchIndicW;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                MouseEventHandler obj = btnMonth_SchIndicW_MouseUp;
                if (_btnMonth_SchIndicW != null)
                {
                    _btnMonth_SchIndicW.MouseUp -= obj;
                }
                _btnMonth_SchIndicW = value;
                if (_btnMonth_SchIndicW != null)
                {
                    _btnMonth_SchIndicW.MouseUp += obj;
                }
            }
        }

        private Button _btnMonth_SchIndicList;

        internal virtual Button btnMonth_SchIndicList
        {
            get
            {
                return _btnMonth_SchIndicList;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                MouseEventHandler obj = btnMonth_SchIndicList_MouseUp;
                if (_btnMonth_SchIndicList != null)
                {
                    _btnMonth_SchIndicList.MouseUp -= obj;
                }
                _btnMonth_SchIndicList = value;
                if (_btnMonth_SchIndicList != null)
                {
                    _btnMonth_SchIndicList.MouseUp += obj;
                }
            }
        }

        private C1CommandHolder _c1CommandHolder1;

        internal virtual C1.Win.C1Command.C1CommandHolder c1CommandHolder1
        {
            get
            {
                return _c1CommandHolder1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _c1CommandHolder1 = value;
            }
        }

        private C1ContextMenu _c1ContextMenu1;

        internal virtual C1.Win.C1Command.C1ContextMenu c1ContextMenu1
        {
            get
            {
                return _c1ContextMenu1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _c1ContextMenu1 = value;
            }
        }

        private C1FlexGrid _flGrid1;

        internal virtual C1.Win.C1FlexGrid.C1FlexGrid flGrid1
        {
            get
            {
                return _flGrid1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                BeforeMouseDownEventHandler obj = flGrid1_BeforeMouseDown;
                if (_flGrid1 != null)
                {
                    _flGrid1.BeforeMouseDown -= obj;
                }
                _flGrid1 = value;
                if (_flGrid1 != null)
                {
                    _flGrid1.BeforeMouseDown += obj;
                }
            }
        }

        private Button _btnScheduleMode;

        internal virtual Button btnScheduleMode
        {
            get
            {
                return _btnScheduleMode;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler obj = btnScheduleMode_Click;
                if (_btnScheduleMode != null)
                {
                    _btnScheduleMode.Click -= obj;
                }
                _btnScheduleMode = value;
                if (_btnScheduleMode != null)
                {
                    _btnScheduleMode.Click += obj;
                }
            }
        }

        private Button _btnTimeTableMode;

        internal virtual Button btnTimeTableMode
        {
            get
            {
                return _btnTimeTableMode;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler obj = btnTimeTableMode_Click;
                if (_btnTimeTableMode != null)
                {
                    _btnTimeTableMode.Click -= obj;
                }
                _btnTimeTableMode = value;
                if (_btnTimeTableMode != null)
                {
                    _btnTimeTableMode.Click += obj;
                }
            }
        }

        private Panel _pnlLeftSide;

        internal virtual Panel pnlLeftSide
        {
            get
            {
                return _pnlLeftSide;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnlLeftSide = value;
            }
        }

        private C1DockingTab _dtabLeftSide;

        internal virtual C1.Win.C1Command.C1DockingTab dtabLeftSide
        {
            get
            {
                return _dtabLeftSide;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _dtabLeftSide = value;
            }
        }

        private C1DockingTabPage _pagPetData;

        internal virtual C1.Win.C1Command.C1DockingTabPage pagPetData
        {
            get
            {
                return _pagPetData;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pagPetData = value;
            }
        }

        private C1DockingTabPage _pagConsole;

        internal virtual C1.Win.C1Command.C1DockingTabPage pagConsole
        {
            get
            {
                return _pagConsole;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pagConsole = value;
            }
        }

        private C1DockingTabPage _pagSyoken;

        internal virtual C1.Win.C1Command.C1DockingTabPage pagSyoken
        {
            get
            {
                return _pagSyoken;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pagSyoken = value;
            }
        }

        private C1FlexGrid _flGrid2;

        internal virtual C1.Win.C1FlexGrid.C1FlexGrid flGrid2
        {
            get
            {
                return _flGrid2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                BeforeMouseDownEventHandler obj = flGrid2_BeforeMouseDown;
                if (_flGrid2 != null)
                {
                    _flGrid2.BeforeMouseDown -= obj;
                }
                _flGrid2 = value;
                if (_flGrid2 != null)
                {
                    _flGrid2.BeforeMouseDown += obj;
                }
            }
        }

        private C1FlexGrid _flGrid3;

        internal virtual C1.Win.C1FlexGrid.C1FlexGrid flGrid3
        {
            get
            {
                return _flGrid3;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _flGrid3 = value;
            }
        }

        private Panel _pnlPetData;

        internal virtual Panel pnlPetData
        {
            get
            {
                return _pnlPetData;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnlPetData = value;
            }
        }

        private Panel _pnlMode;

        internal virtual Panel pnlMode
        {
            get
            {
                return _pnlMode;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnlMode = value;
            }
        }

        private Label _lblCsvName;

        internal virtual Label lblCsvName
        {
            get
            {
                return _lblCsvName;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lblCsvName = value;
            }
        }

        private TextBox _txtKarteLen;

        internal virtual TextBox txtKarteLen
        {
            get
            {
                return _txtKarteLen;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                KeyPressEventHandler obj = txtKarteLen_KeyPress;
                EventHandler obj2 = txtKarteLen_Leave;
                MouseEventHandler obj3 = txtKarteLen_MouseDown;
                EventHandler obj4 = txtKarteLen_Enter;
                if (_txtKarteLen != null)
                {
                    _txtKarteLen.KeyPress -= obj;
                    _txtKarteLen.Leave -= obj2;
                    _txtKarteLen.MouseDown -= obj3;
                    _txtKarteLen.Enter -= obj4;
                }
                _txtKarteLen = value;
                if (_txtKarteLen != null)
                {
                    _txtKarteLen.KeyPress += obj;
                    _txtKarteLen.Leave += obj2;
                    _txtKarteLen.MouseDown += obj3;
                    _txtKarteLen.Enter += obj4;
                }
            }
        }

        private Panel _pnlKarteLen;

        internal virtual Panel pnlKarteLen
        {
            get
            {
                return _pnlKarteLen;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnlKarteLen = value;
            }
        }

        private Button _btnSetKarteLen;

        internal virtual Button btnSetKarteLen
        {
            get
            {
                return _btnSetKarteLen;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler obj = btnSetKarteLen_Click;
                if (_btnSetKarteLen != null)
                {
                    _btnSetKarteLen.Click -= obj;
                }
                _btnSetKarteLen = value;
                if (_btnSetKarteLen != null)
                {
                    _btnSetKarteLen.Click += obj;
                }
            }
        }

        private Label _c1Label18;

        internal virtual Label c1Label18
        {
            get
            {
                return _c1Label18;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _c1Label18 = value;
            }
        }

        private Label _lblAddKarte;

        internal virtual Label lblAddKarte
        {
            get
            {
                return _lblAddKarte;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lblAddKarte = value;
            }
        }

        private ComboBox _cmbDataset;

        internal virtual ComboBox cmbDataset
        {
            get
            {
                return _cmbDataset;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler obj = cmbDataset_SelectedIndexChanged;
                if (_cmbDataset != null)
                {
                    _cmbDataset.SelectedIndexChanged -= obj;
                }
                _cmbDataset = value;
                if (_cmbDataset != null)
                {
                    _cmbDataset.SelectedIndexChanged += obj;
                }
            }
        }

        private Label _lblDataset;

        internal virtual Label lblDataset
        {
            get
            {
                return _lblDataset;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lblDataset = value;
            }
        }

        private Panel _pnlDataset;

        internal virtual Panel pnlDataset
        {
            get
            {
                return _pnlDataset;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnlDataset = value;
            }
        }

        private NumericUpDown _nudDataset;

        internal virtual NumericUpDown nudDataset
        {
            get
            {
                return _nudDataset;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler obj = nudDataset_ValueChanged;
                if (_nudDataset != null)
                {
                    _nudDataset.ValueChanged -= obj;
                }
                _nudDataset = value;
                if (_nudDataset != null)
                {
                    _nudDataset.ValueChanged += obj;
                }
            }
        }

        private Panel _pnlScheduleMode;

        internal virtual Panel pnlScheduleMode
        {
            get
            {
                return _pnlScheduleMode;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnlScheduleMode = value;
            }
        }

        private C1FlexGrid _flGridTimeTable;

        internal virtual C1.Win.C1FlexGrid.C1FlexGrid flGridTimeTable
        {
            get
            {
                return _flGridTimeTable;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _flGridTimeTable = value;
            }
        }

        private Panel _pnlTimeTableMode;

        internal virtual Panel pnlTimeTableMode
        {
            get
            {
                return _pnlTimeTableMode;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnlTimeTableMode = value;
            }
        }

        private C1FlexGrid _flGridConsole;

        internal virtual C1.Win.C1FlexGrid.C1FlexGrid flGridConsole
        {
            get
            {
                return _flGridConsole;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _flGridConsole = value;
            }
        }

        private C1FlexGrid _flGridSyokenAll;

        internal virtual C1.Win.C1FlexGrid.C1FlexGrid flGridSyokenAll
        {
            get
            {
                return _flGridSyokenAll;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                OwnerDrawCellEventHandler obj = flGridSyokenAll_OwnerDrawCell;
                BeforeMouseDownEventHandler obj2 = flGridSyokenAll_BeforeMouseDown;
                if (_flGridSyokenAll != null)
                {
                    _flGridSyokenAll.OwnerDrawCell -= obj;
                    _flGridSyokenAll.BeforeMouseDown -= obj2;
                }
                _flGridSyokenAll = value;
                if (_flGridSyokenAll != null)
                {
                    _flGridSyokenAll.OwnerDrawCell += obj;
                    _flGridSyokenAll.BeforeMouseDown += obj2;
                }
            }
        }

        private Button _btnMonth_ContextMenu;

        internal virtual Button btnMonth_ContextMenu
        {
            get
            {
                return _btnMonth_ContextMenu;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler obj = btnMonth_ContextMenu_Click;
                if (_btnMonth_ContextMenu != null)
                {
                    _btnMonth_ContextMenu.Click -= obj;
                }
                _btnMonth_ContextMenu = value;
                if (_btnMonth_ContextMenu != null)
                {
                    _btnMonth_ContextMenu.Click += obj;
                }
            }
        }

        private Button _btn_whereIsConsole;

        internal virtual Button btn_whereIsConsole
        {
            get
            {
                return _btn_whereIsConsole;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler obj = btn_whereIsConsole_Click;
                if (_btn_whereIsConsole != null)
                {
                    _btn_whereIsConsole.Click -= obj;
                }
                _btn_whereIsConsole = value;
                if (_btn_whereIsConsole != null)
                {
                    _btn_whereIsConsole.Click += obj;
                }
            }
        }

        private Panel _pnlConsole;

        internal virtual Panel pnlConsole
        {
            get
            {
                return _pnlConsole;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnlConsole = value;
            }
        }

        private Panel _pnlPetDataPrivate;

        internal virtual Panel pnlPetDataPrivate
        {
            get
            {
                return _pnlPetDataPrivate;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnlPetDataPrivate = value;
            }
        }

        private Label _lblSelectAnimalType;

        internal virtual Label lblSelectAnimalType
        {
            get
            {
                return _lblSelectAnimalType;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lblSelectAnimalType = value;
            }
        }

        private Label _lblAddKarteType;

        internal virtual Label lblAddKarteType
        {
            get
            {
                return _lblAddKarteType;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lblAddKarteType = value;
            }
        }

        private DropDownButton _btnMonth_ContextMenuF;

        internal virtual DropDownButton btnMonth_ContextMenuF
        {
            get
            {
                return _btnMonth_ContextMenuF;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                MouseEventHandler obj = btnMonth_ContextMenuF_MouseClick;
                EventHandler obj2 = btnMonth_ContextMenuF_Click;
                if (_btnMonth_ContextMenuF != null)
                {
                    _btnMonth_ContextMenuF.MouseClick -= obj;
                    _btnMonth_ContextMenuF.Click -= obj2;
                }
                _btnMonth_ContextMenuF = value;
                if (_btnMonth_ContextMenuF != null)
                {
                    _btnMonth_ContextMenuF.MouseClick += obj;
                    _btnMonth_ContextMenuF.Click += obj2;
                }
            }
        }

        private Button _btnResetSyokenList;

        internal virtual Button btnResetSyokenList
        {
            get
            {
                return _btnResetSyokenList;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler obj = btnResetSyokenList_Click;
                if (_btnResetSyokenList != null)
                {
                    _btnResetSyokenList.Click -= obj;
                }
                _btnResetSyokenList = value;
                if (_btnResetSyokenList != null)
                {
                    _btnResetSyokenList.Click += obj;
                }
            }
        }

        private Button _btnRefreshSyoken;

        internal virtual Button btnRefreshSyoken
        {
            get
            {
                return _btnRefreshSyoken;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler obj = btnRefreshSyoken_Click;
                if (_btnRefreshSyoken != null)
                {
                    _btnRefreshSyoken.Click -= obj;
                }
                _btnRefreshSyoken = value;
                if (_btnRefreshSyoken != null)
                {
                    _btnRefreshSyoken.Click += obj;
                }
            }
        }

        private TextBox _txtPetName;

        internal virtual TextBox txtPetName
        {
            get
            {
                return _txtPetName;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler obj = txtPetName_Leave;
                KeyPressEventHandler obj2 = txtPetName_KeyPress;
                MouseEventHandler obj3 = txtPetName_MouseDown;
                EventHandler obj4 = txtPetName_Enter;
                if (_txtPetName != null)
                {
                    _txtPetName.Leave -= obj;
                    _txtPetName.KeyPress -= obj2;
                    _txtPetName.MouseDown -= obj3;
                    _txtPetName.Enter -= obj4;
                }
                _txtPetName = value;
                if (_txtPetName != null)
                {
                    _txtPetName.Leave += obj;
                    _txtPetName.KeyPress += obj2;
                    _txtPetName.MouseDown += obj3;
                    _txtPetName.Enter += obj4;
                }
            }
        }

        private Label _lblPetName;

        internal virtual Label lblPetName
        {
            get
            {
                return _lblPetName;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lblPetName = value;
            }
        }
    }
}
