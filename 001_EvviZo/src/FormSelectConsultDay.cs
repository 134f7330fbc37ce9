/*
 * A small date-picking form drawn with a drop shadow. Callers read is_ok and selected_day after
 * showing it, and selected_day starts as today's date in the format PubFunctions supplies. When
 * the control behind a button or calendar property is replaced, the property moves its Click,
 * DateDoubleClick and DateChanged handlers to the new control. The form closes itself once it
 * loses activation, while Cancel only hides it.
 */
using Microsoft.VisualBasic;
using System;
using System.ComponentModel;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace EvviZo
{

    public partial class FormSelectConsultDay : System.Windows.Forms.Form
    {

        private IContainer components;

        private Button _btn_ok;

        private Button _btn_cancel;

        private Calender.Peaks_Calendar7 _pkscal;

        private PanelEx _PanelEx1;

        /// <summary>
        /// Both constructors leave this flag false, and Cancel does not change it.
        /// </summary>
        public bool is_ok;

        public string selected_day;

        /// <summary>
        /// Only the second constructor fills this in; it stays null when the parameterless
        /// constructor is used.
        /// </summary>
        private string[] scheduledday; // 予約のある日を表示する

        protected override void Dispose(bool disposing)
        {
            // base.Dispose sits in finally so it still runs if disposing the components container
            // throws.
            try
            {

                if (disposing)
                {
                    if (components != null)
                    {

                        components.Dispose();

                    }
                }
            }
            finally
            {

                base.Dispose(disposing);
            }
        }

        internal virtual Button btn_ok
        {
            get
            {
                return _btn_ok;
            }
            // The setter locks on the form instance. A new delegate to the same method removes the
            // handler added earlier, because delegates with the same target and method compare
            // equal. Swapping the button therefore moves the subscription instead of doubling it.
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(btn_ok_Click);
                if (_btn_ok != null)
                {
                    _btn_ok.Click -= handler;
                }
                _btn_ok = value;
                if (_btn_ok != null)
                {
                    _btn_ok.Click += handler;
                }
            }
        }

        internal virtual Button btn_cancel
        {
            get
            {
                return _btn_cancel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(btn_cancel_Click);
                if (_btn_cancel != null)
                {
                    _btn_cancel.Click -= handler;
                }
                _btn_cancel = value;
                if (_btn_cancel != null)
                {
                    _btn_cancel.Click += handler;
                }
            }
        }

        internal virtual Calender.Peaks_Calendar7 pkscal
        {
            get
            {
                return _pkscal;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Both calendar handlers come off the old calendar and go onto the new one, so
                // events from a replaced calendar stop reaching this form.
                Calender.Peaks_Calendar7.DateDoubleClickEventHandler doubleClickHandler = new Calender.Peaks_Calendar7.DateDoubleClickEventHandler(pkscal_DateDoubleClick);
                Calender.Peaks_Calendar7.DateChangedEventHandler changedHandler = new Calender.Peaks_Calendar7.DateChangedEventHandler(pkscal_DateChanged);
                if (_pkscal != null)
                {
                    _pkscal.DateDoubleClick -= doubleClickHandler;
                    _pkscal.DateChanged -= changedHandler;
                }
                _pkscal = value;
                if (_pkscal != null)
                {
                    _pkscal.DateDoubleClick += doubleClickHandler;
                    _pkscal.DateChanged += changedHandler;
                }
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


        /// <summary>
        /// The Win32 CS_DROPSHADOW class style (0x20000), OR-ed into ClassStyle below so the window
        /// gets a shadow.
        /// </summary>
        private const int CS_DROPSHADOW = 131072;
        protected override CreateParams CreateParams
        {
            get
            {
                CreateParams ret = base.CreateParams;
                ret.ClassStyle = ret.ClassStyle | (CS_DROPSHADOW);
                return ret;
            }
        }


        public FormSelectConsultDay()
        {
            this.Load += new EventHandler(FormSelectConsultDay_Load);
            this.Deactivate += new EventHandler(FormSelectConsultDay_Deactivate);

            this.is_ok = false;

            this.selected_day = "";

            this.scheduledday = null;

            this.InitializeComponent();

            // システム日付を取得して、選択日付変数に今日の日付を代入
            this.selected_day = DateAndTime.Today.ToString(PubFunctions.g_DatetimeFormatShort_strcYMD());

        }

        /// <summary>
        /// Sets up the form like the parameterless constructor, then stores the caller's array
        /// reference as it is, so later changes to that array are visible to the form.
        /// </summary>
        public FormSelectConsultDay(string[] scheduledday)
        {
            this.Load += new EventHandler(FormSelectConsultDay_Load);
            this.Deactivate += new EventHandler(FormSelectConsultDay_Deactivate);

            this.is_ok = false;

            this.selected_day = "";

            this.scheduledday = null;

            this.InitializeComponent();

            // システム日付を取得して、選択日付変数に今日の日付を代入
            this.selected_day = DateAndTime.Today.ToString(PubFunctions.g_DatetimeFormatShort_strcYMD());

            // で、メンバにコピー
            this.scheduledday = scheduledday;

        }


        /// <summary>
        /// Clicking another window dismisses the form, leaving is_ok and selected_day with whatever
        /// values they hold at that moment.
        /// </summary>
        private void FormSelectConsultDay_Deactivate(object sender, EventArgs e)
        {
            this.Close();
        }

        /// <summary>
        /// Unlike the Close used on deactivation, Hide keeps the form alive, so its fields stay
        /// readable and it can be shown again.
        /// </summary>
        private void btn_cancel_Click(object sender, EventArgs e)
        {
            this.Hide();
        }

    }


}
