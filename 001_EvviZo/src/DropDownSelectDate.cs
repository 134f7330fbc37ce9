/*
 * A borderless, shadowed pop-up lets the user pick a new date source, either today or a set day,
 * and reports the choice through public flags. Clicking lbl_today sets is_new_today and clicking
 * lbl_setday sets is_new_setday, and each click then hides the form. If the form loses activation
 * first, it closes with both flags still false. The label and timer properties move their event
 * handlers between the old and new controls on assignment, while the two LabelEx properties only
 * store the control.
 */
using System;
using System.Drawing;
using Microsoft.VisualBasic;
using System.Runtime.CompilerServices;

using Microsoft.VisualBasic.CompilerServices;
using System.Windows.Forms;

namespace EvviZo
{
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class DropDownSelectDate : System.Windows.Forms.Form
    {

        //Form は相手のコンポーネントを Dispose する後始末のためのオーバーライドです。
        [System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            try
            {
                // components may be null when no designer component needed a container, hence the
                // check before disposing it.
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
        internal virtual System.Windows.Forms.Timer Timer1
        {
            get
            {
                return this._Timer1;
            }
            // The setter locks on the form instance, so timer swaps from different threads run one
            // at a time.
            [System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // The default value is replaced at once by the eP method group, which is then
                // moved from the old timer to the new one.
                var tickHandler = default(System.EventHandler);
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
        internal virtual System.Windows.Forms.Label lbl_today
        {
            get
            {
                return this._lbl_today;
            }
            [System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                var leaveHandler = new System.EventHandler(zM);
                var enterHandler = new System.EventHandler(zt);
                var clickHandler = new System.EventHandler(lbl_today_Click);
                // zM, zt and lbl_today_Click are unhooked from the outgoing label; equal delegates
                // are removed even though new instances were built above.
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
        internal virtual System.Windows.Forms.Label lbl_setday
        {
            get
            {
                return this._lbl_setday;
            }
            [System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                var leaveHandler = new System.EventHandler(z2);
                var enterHandler = new System.EventHandler(zS);
                var clickHandler = new System.EventHandler(lbl_setday_Click);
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
        internal virtual EvviZo.LabelEx LabelEx1
        {
            get
            {
                return this._LabelEx1;
            }
            // Unlike the other properties, these setters attach no handlers, so LabelEx1 and
            // LabelEx2 raise no events into this form.
            [System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LabelEx1 = value;
            }
        }
        EvviZo.LabelEx _LabelEx1;

        internal virtual EvviZo.LabelEx LabelEx2
        {
            get
            {
                return this._LabelEx2;
            }
            [System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LabelEx2 = value;
            }
        }
        EvviZo.LabelEx _LabelEx2;

        //ドロップシャドウを付けるために必要
        private static readonly int CS_DROPSHADOW = 0x00020000;
        protected override System.Windows.Forms.CreateParams CreateParams
        {
            get
            {
                // The base class style is kept, and only the drop-shadow bit is added.
                System.Windows.Forms.CreateParams cp = base.CreateParams;
                cp.ClassStyle = cp.ClassStyle | CS_DROPSHADOW;
                return cp;
            }
        }


        private System.Drawing.Point _startpos;
        private int _int_value1;
        private int _int_value2;
        /// <summary>
        /// Public flags for the caller; only the two click handlers set them to true, and nothing
        /// here sets them back.
        /// </summary>
        public bool is_new_today;
        public bool is_new_setday;
        private bool _flag;

        /// <summary>
        /// Subscribing before InitializeComponent means the handlers are in place whenever the form
        /// later loads or deactivates.
        /// </summary>
        public DropDownSelectDate(System.Drawing.Point startpos)
        {
            Load += new System.EventHandler(zG);
            Deactivate += new System.EventHandler(DropDownSelectDate_Deactivate);
            is_new_today = false;
            is_new_setday = false;
            _flag = false;
            InitializeComponent();
            _startpos = startpos;
        }

        /// <summary>
        /// A click outside the pop-up deactivates it and closes it with both flags still false.
        /// </summary>
        private void DropDownSelectDate_Deactivate(object sender, EventArgs e)
        {
            Close();
        }

        private void lbl_today_Click(object sender, EventArgs e)
        {
            is_new_today = true;
            // Hides instead of closing, so the flag is the only record of the choice.
            this.Hide();
        }

        private void lbl_setday_Click(object sender, EventArgs e)
        {
            is_new_setday = true;
            this.Hide();
        }
    }

}
