/*
 * A borderless, shadowed pop-up offers three date choices as labels (today, a set day and no date)
 * and records the choice as a flag. Clicking a label sets its matching is_ flag and hides the
 * form, and the caller then reads is_today, is_setday or is_none_date. If the form loses
 * activation before any click, it closes with all three flags still false. Each label and the
 * timer sit behind a property whose setter moves the event handlers from the old control to the
 * new one, so assigning a control also wires it up.
 */
using System;
using System.Runtime.CompilerServices;

using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class DropDownSelectDataNonePvnt : System.Windows.Forms.Form
    {

        //Form は相手のコンポーネントを Dispose する後始末のためのオーバーライドです。
        [System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            // Disposes the designer container only on explicit disposal, and the finally block
            // runs the base disposal even if that throws.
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

        //この呼び出しは、Windows フォーム デザイナーで必要とされます。
        System.ComponentModel.IContainer components;

        //メモ : 以下のプロシージャは、Windows フォーム デザイナーで必要です。
        //Windows フォーム デザイナーを使用して変更できます。  
        //コード エディターを使って変更しないでください。
        internal virtual System.Windows.Forms.Label lbl_setday
        {
            get
            {
                return this._lbl_setday;
            }
            // Synchronized makes the setter lock on the form instance, so a detach and re-attach
            // pair cannot interleave with another assignment from a different thread.
            [System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // New delegates are built on every call; removing them from the old label still
                // works because delegates to the same method on the same instance compare equal.
                var leaveHandler = new System.EventHandler(z2);
                var enterHandler = new System.EventHandler(zS);
                var clickHandler = new System.EventHandler(lbl_setday_Click);
                // Handlers come off the previous label before it is replaced, so a label that is
                // swapped out no longer raises these events into this form; assigning null only
                // detaches.
                if (_lbl_setday != null)
                {
                    _lbl_setday.MouseLeave -= leaveHandler;
                    _lbl_setday.MouseEnter -= enterHandler;
                    _lbl_setday.Click -= clickHandler;
                }

                _lbl_setday = value;
                if (_lbl_setday != null)
                {
                    _lbl_setday.MouseLeave += leaveHandler;
                    _lbl_setday.MouseEnter += enterHandler;
                    _lbl_setday.Click += clickHandler;
                }
            }
        }
        System.Windows.Forms.Label _lbl_setday;
        internal virtual System.Windows.Forms.Label lbl_today
        {
            get
            {
                return this._lbl_today;
            }
            [System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Same swap as lbl_setday, with hover handlers that switch lbl_today between
                // ControlLight and Control.
                var leaveHandler = new System.EventHandler(lbl_today_MouseLeave);
                var enterHandler = new System.EventHandler(lbl_today_MouseEnter);
                var clickHandler = new System.EventHandler(lbl_today_Click);
                if (_lbl_today != null)
                {
                    _lbl_today.MouseLeave -= leaveHandler;
                    _lbl_today.MouseEnter -= enterHandler;
                    _lbl_today.Click -= clickHandler;
                }

                _lbl_today = value;
                if (_lbl_today != null)
                {
                    _lbl_today.MouseLeave += leaveHandler;
                    _lbl_today.MouseEnter += enterHandler;
                    _lbl_today.Click += clickHandler;
                }
            }
        }
        System.Windows.Forms.Label _lbl_today;
        internal virtual System.Windows.Forms.Label lbl_none_date
        {
            get
            {
                return this._lbl_none_date;
            }
            [System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                var leaveHandler = new System.EventHandler(lbl_none_date_MouseLeave);
                var enterHandler = new System.EventHandler(lbl_none_date_MouseEnter);
                var clickHandler = new System.EventHandler(lbl_none_date_Click);
                if (_lbl_none_date != null)
                {
                    _lbl_none_date.MouseLeave -= leaveHandler;
                    _lbl_none_date.MouseEnter -= enterHandler;
                    _lbl_none_date.Click -= clickHandler;
                }

                _lbl_none_date = value;
                if (_lbl_none_date != null)
                {
                    _lbl_none_date.MouseLeave += leaveHandler;
                    _lbl_none_date.MouseEnter += enterHandler;
                    _lbl_none_date.Click += clickHandler;
                }
            }
        }
        System.Windows.Forms.Label _lbl_none_date;
        internal virtual System.Windows.Forms.Timer Timer1
        {
            get
            {
                return this._Timer1;
            }
            [System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler tickHandler;
                // The tick handler is attached only while a timer is assigned; replacing Timer1
                // moves it from the old timer to the new one and does not start either timer.
                tickHandler = eP;
                if (_Timer1 != null)
                {
                    _Timer1.Tick -= tickHandler;
                }

                _Timer1 = value;
                if (_Timer1 != null)
                {
                    _Timer1.Tick += tickHandler;
                }
            }
        }
        System.Windows.Forms.Timer _Timer1;

        //ドロップシャドウを付けるために必要
        private static readonly int CS_DROPSHADOW = 0x00020000;
        /// <summary>
        /// The drop-shadow bit is ORed into the class style supplied by the base form, so its other
        /// bits are kept.
        /// </summary>
        protected override System.Windows.Forms.CreateParams CreateParams
        {
            get
            {
                System.Windows.Forms.CreateParams cp = base.CreateParams;
                cp.ClassStyle = cp.ClassStyle | CS_DROPSHADOW;
                return cp;
            }
        }


        private System.Drawing.Point _startpos;
        private int _int_value1;
        private int _int_value2;
        /// <summary>
        /// Each click sets only its own flag, and nothing in this class resets them after the
        /// constructor, so more than one can be true if several labels are clicked on the same
        /// instance.
        /// </summary>
        internal bool is_today;
        internal bool is_setday;
        internal bool is_none_date;
        private bool _flag;
        private string _date_name;

        /// <summary>
        /// Load and Deactivate are hooked before InitializeComponent; _date_name starts as an empty
        /// string and is then overwritten by the argument.
        /// </summary>
        public DropDownSelectDataNonePvnt(System.Drawing.Point startpos, string date_name)
        {
            Load += new System.EventHandler(zd);
            Deactivate += new System.EventHandler(DropDownSelectDataNonePvnt_Deactivate);
            is_today = false;
            is_setday = false;
            is_none_date = false;
            _flag = false;
            this._date_name = "";
            InitializeComponent();
            _startpos = startpos;
            _date_name = date_name;
        }

        /// <summary>
        /// Closing on deactivation lets a click elsewhere dismiss the pop-up, and in that case no
        /// flag is set.
        /// </summary>
        private void DropDownSelectDataNonePvnt_Deactivate(object sender, EventArgs e)
        {
            Close();
        }

        private void lbl_today_Click(object sender, EventArgs e)
        {
            is_today = true;
            // The choice is signalled only through the flag, and the form is hidden here rather
            // than closed.
            this.Hide();
        }

        private void lbl_today_MouseEnter(object sender, EventArgs e)
        {
            lbl_today.BackColor = System.Drawing.SystemColors.ControlLight;
        }

        private void lbl_today_MouseLeave(object sender, EventArgs e)
        {
            // Control restores the label's resting colour after the ControlLight set on enter.
            lbl_today.BackColor = System.Drawing.SystemColors.Control;
        }

        private void lbl_setday_Click(object sender, EventArgs e)
        {
            is_setday = true;
            this.Hide();
        }

        private void lbl_none_date_Click(object sender, EventArgs e)
        {
            is_none_date = true;
            this.Hide();
        }

        private void lbl_none_date_MouseEnter(object sender, EventArgs e)
        {
            System.Drawing.Size size_before;
            size_before = Size;
            // Grows the form by one pixel and back, so its size is unchanged; checked throws
            // OverflowException if the height is int.MaxValue.
            Size = new System.Drawing.Size(Size.Width, checked(size_before.Height + 1));
            Size = new System.Drawing.Size(Size.Width, size_before.Height);
            ((System.Windows.Forms.Label)sender).BackColor = System.Drawing.SystemColors.ControlLight;

        }

        /// <summary>
        /// Resets the hovered label to Control, whereas DropDownKensaFormat's rows go back to
        /// Transparent.
        /// </summary>
        private void lbl_none_date_MouseLeave(object sender, EventArgs e)
        {
            ((System.Windows.Forms.Label)sender).BackColor = System.Drawing.SystemColors.Control;
        }
    }
}
