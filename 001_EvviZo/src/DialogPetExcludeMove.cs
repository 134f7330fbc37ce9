/*
 * A Windows Forms dialog built on a tab control. It opens on one record and a ClinicSettings
 * object, renames per-customer document files from one customer code to another, and keeps two
 * number text boxes in half-width characters. The constructor stores the record and settings,
 * attaches Load and Shown, and calls InitializeComponent, whose property assignments attach the
 * click, key and text handlers to each control as it is set. Tab switching is cancelled until
 * flag_acceptdest becomes true. The Shown handler scales fonts for large app sizes before calling
 * PrecheckHaveDestinationConnected. split_pet passes the record's aao code and a destination built
 * from customer_no_splitdest to move_pet, which renames up to four files, and public fields hold
 * the outcome flags and destination values for code that holds the dialog.
 */
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.IO;
using System.Runtime.CompilerServices;
using System.Text;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using App.Settings;
using g;
using DisplayOptions = w.PetRecord;
using MasterDataCache = w.ClinicSettings;

namespace EvviZo
{
    [DesignerGenerated()]
    public partial class DialogPetExcludeMove : Form
    {

#region  Windows フォーム デザイナで生成されたコード 

        /// <summary>
        /// Releases the designer's component container and then the base Form resources. It runs
        /// from Dispose() with disposing true and from finalization with disposing false.
        /// </summary>
        [DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            // The try/finally makes base.Dispose run even when disposing the component container
            // throws, so the window handle and base resources are still released before the
            // exception leaves.
            try
            {
                // Managed components are touched only when disposing is true, because during
                // finalization they may already have been collected. components stays null when
                // the designer created no container.
                if (disposing && components != null)
                {
                    components.Dispose();
                }
            }
            finally
            {
                // Always reached, whether or not the container dispose above succeeded.
                base.Dispose(disposing);
            }
        }

        // Windows フォーム デザイナで必要です。
        private System.ComponentModel.IContainer components;

        /// <summary>
        /// Backing fields for the designer controls. InitializeComponent assigns each one through
        /// its property below, so the properties whose setters attach event handlers see every
        /// assignment, including later replacements.
        /// </summary>
        private TabControl _TabControl1;
        private TabPage _TabPage1;
        private Button _BtnExclude;
        private Label _Label6;
        private Button _btn_move;
        private Label _Label5;
        private Label _LblTitle;
        private Label _lbl_custname_0;
        private LabelEx _LabelEx1;
        private Label _Label2;
        private Label _Label1;
        private Label _LblKartenumber0;
        private TabPage _TabPage2;
        private Label _LblTitleExclude;
        private LabelEx _LabelEx2;
        private TabPage _TabPage3;
        private Label _LblWarnMove;
        private Label _Label21;
        private TextBox _tbx_karte_no_new;
        private Label _LblKartenumberCur;
        private Label _Label22;
        private Label _Label20;
        private Label _Label10;
        private LabelEx _LabelEx3;
        private TabPage _TabPage4;
        private Label _LblTitleMove;
        private LabelEx _LabelEx4;
        private Panel _pnl_systembutton;
        private Button _BtnOk;
        private Button _btn_cancel;
        private Label _LblPetname0;
        private Label _Label4;
        private Label _Label9;
        private Button _btn_split;
        private Label _LblPetname1;
        private Label _LblCustname1;
        private Label _Label11;
        private Label _Label14;
        private Label _Label15;
        private Label _LblKartenumber1;
        private Label _LblPetname2;
        private Label _LblCustname2;
        private Label _Label19;
        private Label _Label23;
        private Label _Label24;
        private Label _LblKartenumber2;
        private TabPage _TabPage5;
        private TabPage _TabPage6;
        private Label _LblPetname3;
        private Label _LblCustname3;
        private Label _Label18;
        private Label _Label26;
        private Label _Label27;
        private Label _LblKartenumber3;
        private Label _Label32;
        private Label _LblCustname3New;
        private Label _Label31;
        private Label _LblKartenumber3New;
        private Label _LblPetname4;
        private Label _LblCustname4;
        private Label _Label13;
        private Label _Label16;
        private Label _Label17;
        private Label _LblKartenumber4;
        private Label _LblWarnSplit;
        private Label _Label29;
        private TextBox _tbx_custnumber_new;
        private Label _LblCustnumber4;
        private Label _Label33;
        private Label _Label34;
        private Label _Label35;
        private LabelEx _LabelEx5;
        private Label _LblPetname5;
        private Label _Label37;
        private Label _LblCustnameNewSplit;
        private Label _LblCustname5;
        private Label _Label40;
        private Label _Label41;
        private Label _Label42;
        private Label _Label43;
        private Label _LblKartenumberNewSplit;
        private Label _LblKartenumber5;
        private Label _LblTitleSplit;
        private LabelEx _LabelEx6;
        private Label _Label8;
        private Label _LblAddress2Dest;
        private Label _LblCustname2Dest;
        private Label _LblCapAddress2New;
        private Label _LblCapCustname2New;
        private Label _LblWarnExistSpec;
        /// <summary>
        /// Sizer component from the C1.Win.C1Sizer library. Only stored here; nothing in this class
        /// reads it.
        /// </summary>
        private C1.Win.C1Sizer.C1SizerLight _C1SizerLight1;

        // メモ : 次のプロシージャは、Windows フォーム デザイナで必要です。
        // Windows フォーム デザイナを使用して変更できます。  
        // コード エディタは使用しないでください。
        internal virtual TabControl TabControl1
        {
            // Synchronized on an instance member locks the form object itself. This serialises
            // every getter and setter of these properties against each other on the same dialog.
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _TabControl1;
            }

            // The setter moves the Selecting and KeyDown subscriptions from the old control to the
            // new one, so only the current TabControl raises events into this form.
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // New delegates are created on each set. Removal still works because delegates
                // compare equal when they have the same target and method, so -= with a fresh
                // delegate detaches the one added earlier.
                TabControlCancelEventHandler eventHandler = new TabControlCancelEventHandler(this.TabControl1_Selecting);
                KeyEventHandler eventHandler1 = new KeyEventHandler(this.DialogPetExcludeMove_KeyDown);
                // Detaching first keeps a replaced control from calling into this form. The check
                // for null covers the first assignment, when no control exists yet.
                if (_TabControl1 != null)
                {
                    _TabControl1.Selecting -= eventHandler;
                    _TabControl1.KeyDown -= eventHandler1;
                }
                // Assigning null is allowed: the old control is detached and nothing is attached
                // in its place.
                _TabControl1 = value;
                // Attach only to a real control. A null value leaves the property empty with no
                // subscriptions.
                if (_TabControl1 != null)
                {
                    // Selecting lets TabControl1_Selecting veto a tab change while flag_acceptdest
                    // is false. KeyDown on the tab control goes to the form-level key handler.
                    _TabControl1.Selecting += eventHandler;
                    _TabControl1.KeyDown += eventHandler1;
                }
            }
        }

        /// <summary>
        /// Plain pass-through property: the setter only stores the control and attaches no events.
        /// The same pattern is used for every label, panel and tab page property below.
        /// </summary>
        internal virtual TabPage TabPage1
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _TabPage1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _TabPage1 = value;
            }
        }

        /// <summary>
        /// Its setter links the exclude button's Click to btn_exclude_Click, using the same
        /// detach-then-attach steps as TabControl1.
        /// </summary>
        internal virtual Button BtnExclude
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _BtnExclude;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Created per assignment. It is equal to earlier ones for the same method, so the
                // -= below removes the previous subscription.
                EventHandler eventHandler = new EventHandler(this.btn_exclude_Click);
                if (_BtnExclude != null)
                {
                    _BtnExclude.Click -= eventHandler;
                }

                _BtnExclude = value;
                if (_BtnExclude != null)
                {
                    _BtnExclude.Click += eventHandler;
                }
            }
        }

        internal virtual Label Label6
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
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

        /// <summary>
        /// Its setter links the move button's Click to btn_move_Click. Replacing the button moves
        /// that single subscription to the new instance.
        /// </summary>
        internal virtual Button btn_move
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _btn_move;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Same delegate-equality rule as the other setters: the -= below finds the handler
                // added by the previous assignment.
                EventHandler eventHandler = new EventHandler(this.btn_move_Click);
                if (_btn_move != null)
                {
                    _btn_move.Click -= eventHandler;
                }

                _btn_move = value;
                if (_btn_move != null)
                {
                    _btn_move.Click += eventHandler;
                }
            }
        }

        internal virtual Label Label5
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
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

        internal virtual Label LblTitle
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _LblTitle;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LblTitle = value;
            }
        }

        internal virtual Label lbl_custname_0
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _lbl_custname_0;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_custname_0 = value;
            }
        }

        internal virtual LabelEx LabelEx1
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _LabelEx1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LabelEx1 = value;
            }
        }

        internal virtual Label Label2
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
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

        internal virtual Label Label1
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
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

        internal virtual Label LblKartenumber0
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _LblKartenumber0;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LblKartenumber0 = value;
            }
        }

        internal virtual TabPage TabPage2
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _TabPage2;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _TabPage2 = value;
            }
        }

        internal virtual Label LblTitleExclude
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _LblTitleExclude;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LblTitleExclude = value;
            }
        }

        internal virtual LabelEx LabelEx2
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _LabelEx2;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LabelEx2 = value;
            }
        }

        internal virtual TabPage TabPage3
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _TabPage3;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _TabPage3 = value;
            }
        }

        internal virtual Label LblWarnMove
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _LblWarnMove;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LblWarnMove = value;
            }
        }

        internal virtual Label Label21
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _Label21;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label21 = value;
            }
        }

        /// <summary>
        /// The new-chart-number box carries four handlers: TextChanged for half-width conversion,
        /// plus Leave, KeyUp and KeyDown. All four move together when the control is replaced.
        /// </summary>
        internal virtual TextBox tbx_karte_no_new
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _tbx_karte_no_new;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // The TextChanged delegate made here targets the same method that
                // tbx_karte_no_new_TextChanged unhooks and rehooks while it rewrites Text, so that
                // method's -= and += act on this subscription.
                EventHandler eventHandler = new EventHandler(this.tbx_karte_no_new_TextChanged);
                EventHandler eventHandler1 = new EventHandler(this.tbx_karte_no_new_Leave);
                KeyEventHandler eventHandler2 = new KeyEventHandler(this.tbx_karte_no_new_KeyUp);
                KeyEventHandler eventHandler3 = new KeyEventHandler(this.tbx_karte_no_new_KeyDown);
                // Each of the four events is detached from the old text box before the field
                // changes, so an old box cannot keep raising events into this form.
                if (_tbx_karte_no_new != null)
                {
                    _tbx_karte_no_new.TextChanged -= eventHandler;
                    _tbx_karte_no_new.Leave -= eventHandler1;
                    _tbx_karte_no_new.KeyUp -= eventHandler2;
                    _tbx_karte_no_new.KeyDown -= eventHandler3;
                }

                _tbx_karte_no_new = value;
                // Attached in the same order as above. This is the only place where the box gets
                // its Leave, KeyUp and KeyDown handlers.
                if (_tbx_karte_no_new != null)
                {
                    _tbx_karte_no_new.TextChanged += eventHandler;
                    _tbx_karte_no_new.Leave += eventHandler1;
                    _tbx_karte_no_new.KeyUp += eventHandler2;
                    _tbx_karte_no_new.KeyDown += eventHandler3;
                }
            }
        }

        internal virtual Label LblKartenumberCur
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _LblKartenumberCur;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LblKartenumberCur = value;
            }
        }

        internal virtual Label Label22
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _Label22;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label22 = value;
            }
        }

        internal virtual Label Label20
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _Label20;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label20 = value;
            }
        }

        internal virtual Label Label10
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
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

        internal virtual LabelEx LabelEx3
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _LabelEx3;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LabelEx3 = value;
            }
        }

        internal virtual TabPage TabPage4
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _TabPage4;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _TabPage4 = value;
            }
        }

        internal virtual Label LblTitleMove
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _LblTitleMove;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LblTitleMove = value;
            }
        }

        internal virtual LabelEx LabelEx4
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _LabelEx4;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LabelEx4 = value;
            }
        }

        internal virtual Panel pnl_systembutton
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _pnl_systembutton;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_systembutton = value;
            }
        }

        /// <summary>
        /// Its setter links the OK button's Click to btn_ok_Click. Like the other buttons it is
        /// held in pnl_systembutton's property set, but the panel property only stores its control.
        /// </summary>
        internal virtual Button BtnOk
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _BtnOk;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // A fresh delegate per set, removed by equality when the button is replaced.
                EventHandler eventHandler = new EventHandler(this.btn_ok_Click);
                if (_BtnOk != null)
                {
                    _BtnOk.Click -= eventHandler;
                }

                _BtnOk = value;
                if (_BtnOk != null)
                {
                    _BtnOk.Click += eventHandler;
                }
            }
        }

        /// <summary>
        /// Its setter links the cancel button's Click to btn_cancel_Click, which sets DialogResult
        /// to Cancel.
        /// </summary>
        internal virtual Button btn_cancel
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _btn_cancel;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Same detach-then-attach handling as the other buttons.
                EventHandler eventHandler = new EventHandler(this.btn_cancel_Click);
                if (_btn_cancel != null)
                {
                    _btn_cancel.Click -= eventHandler;
                }

                _btn_cancel = value;
                if (_btn_cancel != null)
                {
                    _btn_cancel.Click += eventHandler;
                }
            }
        }

        internal virtual Label LblPetname0
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _LblPetname0;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LblPetname0 = value;
            }
        }

        internal virtual Label Label4
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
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

        internal virtual Label Label9
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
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

        /// <summary>
        /// Its setter links the split button's Click to btn_split_Click, with the same replacement
        /// handling as the other buttons.
        /// </summary>
        internal virtual Button btn_split
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _btn_split;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Equal by target and method to any delegate added earlier, so the old button is
                // released cleanly.
                EventHandler eventHandler = new EventHandler(this.btn_split_Click);
                if (_btn_split != null)
                {
                    _btn_split.Click -= eventHandler;
                }

                _btn_split = value;
                if (_btn_split != null)
                {
                    _btn_split.Click += eventHandler;
                }
            }
        }

        internal virtual Label LblPetname1
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _LblPetname1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LblPetname1 = value;
            }
        }

        internal virtual Label LblCustname1
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _LblCustname1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LblCustname1 = value;
            }
        }

        internal virtual Label Label11
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _Label11;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label11 = value;
            }
        }

        internal virtual Label Label14
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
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

        internal virtual Label Label15
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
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

        internal virtual Label LblKartenumber1
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _LblKartenumber1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LblKartenumber1 = value;
            }
        }

        internal virtual Label LblPetname2
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _LblPetname2;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LblPetname2 = value;
            }
        }

        internal virtual Label LblCustname2
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _LblCustname2;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LblCustname2 = value;
            }
        }

        internal virtual Label Label19
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _Label19;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label19 = value;
            }
        }

        internal virtual Label Label23
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _Label23;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label23 = value;
            }
        }

        internal virtual Label Label24
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _Label24;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label24 = value;
            }
        }

        internal virtual Label LblKartenumber2
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _LblKartenumber2;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LblKartenumber2 = value;
            }
        }

        internal virtual TabPage TabPage5
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _TabPage5;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _TabPage5 = value;
            }
        }

        internal virtual TabPage TabPage6
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _TabPage6;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _TabPage6 = value;
            }
        }

        internal virtual Label LblPetname3
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _LblPetname3;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LblPetname3 = value;
            }
        }

        internal virtual Label LblCustname3
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _LblCustname3;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LblCustname3 = value;
            }
        }

        internal virtual Label Label18
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _Label18;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label18 = value;
            }
        }

        internal virtual Label Label26
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _Label26;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label26 = value;
            }
        }

        internal virtual Label Label27
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _Label27;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label27 = value;
            }
        }

        internal virtual Label LblKartenumber3
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _LblKartenumber3;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LblKartenumber3 = value;
            }
        }

        internal virtual Label Label32
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _Label32;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label32 = value;
            }
        }

        internal virtual Label LblCustname3New
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _LblCustname3New;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LblCustname3New = value;
            }
        }

        internal virtual Label Label31
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _Label31;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label31 = value;
            }
        }

        internal virtual Label LblKartenumber3New
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _LblKartenumber3New;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LblKartenumber3New = value;
            }
        }

        internal virtual Label LblPetname4
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _LblPetname4;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LblPetname4 = value;
            }
        }

        internal virtual Label LblCustname4
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _LblCustname4;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LblCustname4 = value;
            }
        }

        internal virtual Label Label13
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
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

        internal virtual Label Label16
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _Label16;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label16 = value;
            }
        }

        internal virtual Label Label17
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _Label17;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label17 = value;
            }
        }

        internal virtual Label LblKartenumber4
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _LblKartenumber4;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LblKartenumber4 = value;
            }
        }

        internal virtual Label LblWarnSplit
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _LblWarnSplit;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LblWarnSplit = value;
            }
        }

        internal virtual Label Label29
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _Label29;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label29 = value;
            }
        }

        /// <summary>
        /// The new-customer-number box carries TextChanged for half-width conversion, plus KeyUp
        /// and KeyPress. Unlike the chart-number box, it has no Leave or KeyDown handler.
        /// </summary>
        internal virtual TextBox tbx_custnumber_new
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _tbx_custnumber_new;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // tbx_custnumber_new_TextChanged later removes and re-adds this TextChanged
                // subscription around its own Text assignment.
                EventHandler eventHandler = new EventHandler(this.tbx_custnumber_new_TextChanged);
                KeyEventHandler eventHandler1 = new KeyEventHandler(this.tbx_custnumber_new_KeyUp);
                KeyPressEventHandler eventHandler2 = new KeyPressEventHandler(this.tbx_custnumber_new_KeyPress);
                // The old box loses all three handlers before the field is overwritten.
                if (_tbx_custnumber_new != null)
                {
                    _tbx_custnumber_new.TextChanged -= eventHandler;
                    _tbx_custnumber_new.KeyUp -= eventHandler1;
                    _tbx_custnumber_new.KeyPress -= eventHandler2;
                }

                _tbx_custnumber_new = value;
                // Attach only when a real control was assigned. Setting null leaves the box with
                // no handlers.
                if (_tbx_custnumber_new != null)
                {
                    _tbx_custnumber_new.TextChanged += eventHandler;
                    _tbx_custnumber_new.KeyUp += eventHandler1;
                    _tbx_custnumber_new.KeyPress += eventHandler2;
                }
            }
        }

        internal virtual Label LblCustnumber4
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _LblCustnumber4;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LblCustnumber4 = value;
            }
        }

        internal virtual Label Label33
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _Label33;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label33 = value;
            }
        }

        internal virtual Label Label34
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _Label34;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label34 = value;
            }
        }

        internal virtual Label Label35
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _Label35;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label35 = value;
            }
        }

        internal virtual LabelEx LabelEx5
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _LabelEx5;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LabelEx5 = value;
            }
        }

        internal virtual Label LblPetname5
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _LblPetname5;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LblPetname5 = value;
            }
        }

        internal virtual Label Label37
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _Label37;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label37 = value;
            }
        }

        internal virtual Label LblCustnameNewSplit
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _LblCustnameNewSplit;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LblCustnameNewSplit = value;
            }
        }

        internal virtual Label LblCustname5
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _LblCustname5;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LblCustname5 = value;
            }
        }

        internal virtual Label Label40
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _Label40;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label40 = value;
            }
        }

        internal virtual Label Label41
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _Label41;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label41 = value;
            }
        }

        internal virtual Label Label42
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _Label42;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label42 = value;
            }
        }

        internal virtual Label Label43
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _Label43;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label43 = value;
            }
        }

        internal virtual Label LblKartenumberNewSplit
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _LblKartenumberNewSplit;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LblKartenumberNewSplit = value;
            }
        }

        internal virtual Label LblKartenumber5
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _LblKartenumber5;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LblKartenumber5 = value;
            }
        }

        internal virtual Label LblTitleSplit
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _LblTitleSplit;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LblTitleSplit = value;
            }
        }

        internal virtual LabelEx LabelEx6
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _LabelEx6;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LabelEx6 = value;
            }
        }

        internal virtual Label Label8
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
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

        internal virtual Label LblAddress2Dest
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _LblAddress2Dest;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LblAddress2Dest = value;
            }
        }

        internal virtual Label LblCustname2Dest
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _LblCustname2Dest;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LblCustname2Dest = value;
            }
        }

        internal virtual Label LblCapAddress2New
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _LblCapAddress2New;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LblCapAddress2New = value;
            }
        }

        internal virtual Label LblCapCustname2New
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _LblCapCustname2New;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LblCapCustname2New = value;
            }
        }

        internal virtual Label LblWarnExistSpec
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _LblWarnExistSpec;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LblWarnExistSpec = value;
            }
        }

        /// <summary>
        /// Plain property for the sizer: it is stored only, with no event wiring.
        /// </summary>
        internal virtual C1.Win.C1Sizer.C1SizerLight C1SizerLight1
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            get
            {
                return _C1SizerLight1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _C1SizerLight1 = value;
            }
        }

#endregion

        /// <summary>
        /// Tab index constants. They are static readonly rather than const, so other assemblies
        /// read them at run time instead of copying the values in. The indexes run from TAB_MIN 0
        /// to TAB_MAX 5.
        /// </summary>
        private static readonly int TAB_MIN = 0;
        private static readonly int TAB_EXCLUDE = 1;
        private static readonly int TAB_MOVE = 2;
        private static readonly int TAB_SPLIT = 3;
        private static readonly int TAB_EXTRA = 4;
        private static readonly int TAB_MAX = 5;

        /// <summary>
        /// Both codes are copied from the constructor's record: sourcecustomercode from X.aan and
        /// sourcecustomercode_pad from X.aao. split_pet reads aao again through source as the
        /// file-name code to rename from.
        /// </summary>
        private string sourcecustomercode;
        private string sourcecustomercode_pad;
        /// <summary>
        /// The record passed to the constructor. split_pet reads its aao member to name the files
        /// to rename.
        /// </summary>
        private DisplayOptions source;
        /// <summary>
        /// The settings object passed to the constructor, kept for the life of the dialog.
        /// </summary>
        private ClinicSettings fcrp;
        /// <summary>
        /// Outcome flags, all reset to false in the constructor. In the code here only split_pet
        /// sets one, is_splite, and it does so after move_pet returns. They are public so code
        /// holding the dialog can read them after it closes.
        /// </summary>
        public bool is_exclude;
        public bool is_move;
        public bool is_splite;
        /// <summary>
        /// Gate for tab changes. While it is false, TabControl1_Selecting cancels every change of
        /// the selected tab. It starts false in the constructor.
        /// </summary>
        private bool flag_acceptdest;
        /// <summary>
        /// Public values describing the move destination. The methods here neither set nor read
        /// them, so code holding the dialog can read them.
        /// </summary>
        public int customer_id_movedest;
        public string custname_movedest;
        public string karte_no_movedest;
        private bool is_move_allow;
        /// <summary>
        /// Prefix of the split destination's file-name code. split_pet appends a resource suffix to
        /// it. If it is null, C# string concatenation treats it as empty, so the destination code
        /// is the suffix alone.
        /// </summary>
        public string customer_no_splitdest;
        private bool is_split_allow;

        /// <summary>
        /// X is taken by ref but only read. Its aan and aao members and the record itself are
        /// stored once InitializeComponent has built the controls.
        /// </summary>
        internal DialogPetExcludeMove(ref DisplayOptions X, ClinicSettings X_CROP)
        {
            // Load and Shown are attached before InitializeComponent, so they are in place well
            // before the form is displayed.
            Load += this.PictureFrame_Load;
            // Shown fires once, after the form is first made visible. That handler runs the font
            // scaling and the destination precheck.
            Shown += this.DialogPetExcludeMove_Shown;
            // Flags start false on every new dialog, so a fresh instance never reports a previous
            // operation.
            is_exclude = false;
            is_move = false;
            is_splite = false;
            flag_acceptdest = false;
            is_move_allow = false;
            is_split_allow = false;

            // Builds the controls. Each control is assigned through its property, which also
            // attaches that control's events, so event-driven code works only after this call.
            InitializeComponent();

            // sourcecustomercode and sourcecustomercode_pad take the record's aan and aao values
            // as they are at construction.
            sourcecustomercode = X.aan;
            sourcecustomercode_pad = X.aao;
            source = X;
            fcrp = X_CROP;
        }

        /// <summary>
        /// Runs after the form is visible, so font changes and the precheck act on a laid-out
        /// window.
        /// </summary>
        private void DialogPetExcludeMove_Shown(object sender, EventArgs e)
        {
            // Fonts are rescaled only when the application size factor is above 1. For example,
            // 1.0 skips FontSetting while 1.25 calls it.
            if (MDIParentStart.APPSIZE > 1f)
            {
                FontSetting();
            }

            // Called on every Shown, whatever the size factor, and always after any font scaling.
            PrecheckHaveDestinationConnected();
        }

        /// <summary>
        /// Closes a dialog shown with ShowDialog by giving it a non-None result. No outcome flag
        /// changes, so they keep whatever values they had.
        /// </summary>
        private void btn_cancel_Click(object sender, EventArgs e)
        {
            // On a modal form, assigning DialogResult hides the form and returns Cancel to the
            // caller of ShowDialog.
            this.DialogResult = DialogResult.Cancel;
        }

        /// <summary>
        /// Tab-change veto. Each Selecting raised while flag_acceptdest is false is cancelled, so
        /// the tab control stays on its current page. Once the flag is true, changes pass through
        /// untouched.
        /// </summary>
        private void TabControl1_Selecting(object sender, TabControlCancelEventArgs e)
        {
            // Only the false case is handled. When the flag is true, e.Cancel keeps its default
            // and the change goes ahead.
            if (!flag_acceptdest)
            {
                e.Cancel = true;
            }
        }

        /// <summary>
        /// Renames the source record's files to a destination code made of customer_no_splitdest
        /// followed by a fixed resource suffix. For example, with customer_no_splitdest "0012",
        /// each existing file named with source.aao is renamed to use "0012" plus that suffix.
        /// </summary>
        private void split_pet()
        {
            // The source code is read from source.aao at call time, not from the
            // sourcecustomercode_pad copy taken in the constructor.
            this.move_pet(source.aao, customer_no_splitdest + (string)ResourceStrings.alxf());
            // is_splite is set only when move_pet returns normally; a failed rename throws before
            // this line is reached.
            is_splite = true;
        }

        /// <summary>
        /// Turns an all-zero number that fills the full digit count into 1. With a digit count of
        /// 4, "0000" becomes the formatted 1. "000" (too short) and "0001" (not zero) are left
        /// alone.
        /// </summary>
        private void replace_zero_number(object sender, KeyEventArgs e)
        {
            var objSender = (TextBox)sender;
            // The && conditions short-circuit left to right, so Conversions.ToInteger runs only on
            // text IsNumeric has accepted and whose length equals GetCustNoDigit().
            if (Versioned.IsNumeric(objSender.Text) && objSender.TextLength == MasterDataCache.GetCustNoDigit() && Conversions.ToInteger(objSender.Text) == 0)
            {
                // 顧客番号が桁数いっぱいで0のみなので、1に置き換える
                objSender.Text = string.Format((string)ResourceStrings.aboq() + Conversions.ToString(MasterDataCache.GetCustNoDigit()) + (string)ResourceStrings.abor(), 1);
                // Assigning Text moves the caret, so it is placed after the last character and
                // further typing continues at the end.
                objSender.SelectionStart = objSender.TextLength;
            }
        }

        // ファイル名の顧客コードを付け替えてファイルを移動する
        private void move_pet(string strSrcCustomercode, string strDestCustomerCode)
        {
            // Any exception from Exists or Move ends the method and is passed on to the caller.
            // The remaining renames are skipped. Files renamed before the failure keep the
            // destination code, and later ones keep the source code.
            // The four kinds are always tried in the order ykf, ykg, ykh, yki.
            try
            {
                // Each path is the document directory, a resource segment, the customer code and a
                // per-kind resource ending. For source A and destination B, the A file of this
                // kind becomes the B file of the same kind, in the same directory.
                if (System.IO.File.Exists(AppConfig.PATH_DATA_DOCUMENT_DIR + (string)ResourceStrings.xpx() + strSrcCustomercode + (string)ResourceStrings.ykf()))
                {
                    // File.Move with two arguments throws if the destination file already exists.
                    // That exception ends the method as described above, and this file stays under
                    // the source code.
                    System.IO.File.Move(AppConfig.PATH_DATA_DOCUMENT_DIR + (string)ResourceStrings.xpx() + strSrcCustomercode + (string)ResourceStrings.ykf(), AppConfig.PATH_DATA_DOCUMENT_DIR + (string)ResourceStrings.xpx() + strDestCustomerCode + (string)ResourceStrings.ykf());
                }

                // A kind with no source file is skipped without error, so a customer with only
                // some kinds of files still has those renamed.
                if (System.IO.File.Exists(AppConfig.PATH_DATA_DOCUMENT_DIR + (string)ResourceStrings.xpx() + strSrcCustomercode + (string)ResourceStrings.ykg()))
                {
                    System.IO.File.Move(AppConfig.PATH_DATA_DOCUMENT_DIR + (string)ResourceStrings.xpx() + strSrcCustomercode + (string)ResourceStrings.ykg(), AppConfig.PATH_DATA_DOCUMENT_DIR + (string)ResourceStrings.xpx() + strDestCustomerCode + (string)ResourceStrings.ykg());
                }

                // Same pattern for the third kind: the code is swapped only if the source file
                // exists.
                if (System.IO.File.Exists(AppConfig.PATH_DATA_DOCUMENT_DIR + (string)ResourceStrings.xpx() + strSrcCustomercode + (string)ResourceStrings.ykh()))
                {
                    System.IO.File.Move(AppConfig.PATH_DATA_DOCUMENT_DIR + (string)ResourceStrings.xpx() + strSrcCustomercode + (string)ResourceStrings.ykh(), AppConfig.PATH_DATA_DOCUMENT_DIR + (string)ResourceStrings.xpx() + strDestCustomerCode + (string)ResourceStrings.ykh());
                }

                // Last of the four kinds. When it completes, every source file that existed has
                // been renamed.
                if (System.IO.File.Exists(AppConfig.PATH_DATA_DOCUMENT_DIR + (string)ResourceStrings.xpx() + strSrcCustomercode + (string)ResourceStrings.yki()))
                {
                    System.IO.File.Move(AppConfig.PATH_DATA_DOCUMENT_DIR + (string)ResourceStrings.xpx() + strSrcCustomercode + (string)ResourceStrings.yki(), AppConfig.PATH_DATA_DOCUMENT_DIR + (string)ResourceStrings.xpx() + strDestCustomerCode + (string)ResourceStrings.yki());
                }
            }
            catch (Exception)
            {
                // throw; rethrows the same exception object and keeps its stack trace, unlike
                // throw with the variable.
                throw;
            }
        }

        // 全角文字を半角文字に変換する
        private void tbx_karte_no_new_TextChanged(object sender, EventArgs e)
        {
            // Converts full-width characters in the chart-number box to half-width as the user
            // types. Code page 932 encodes half-width characters in one byte and full-width ones
            // in two, so a byte count above the character count shows a wide character is present.
            // For example, "12３" has 3 characters and 4 bytes, so it becomes "123".
            var objSender = (TextBox)sender;
            string strDisplay = objSender.Text;
            // Code page 932 is Shift-JIS. It is used only to count bytes, never to store or
            // transmit the text.
            Encoding encSjis = Encoding.GetEncoding(932);
            // Text that is entirely single-byte has equal counts, and conversion and reassignment
            // are skipped, so ordinary typing leaves the caret alone.
            if (strDisplay.Length < encSjis.GetByteCount(strDisplay))
            {
                // VbStrConv.Narrow turns wide characters into narrow ones. 1041 is the Japanese
                // locale ID the conversion uses.
                strDisplay = Strings.StrConv(strDisplay, VbStrConv.Narrow, 1041);
                // Unhooking before assigning Text stops this handler from running again on its own
                // change. The += afterwards restores the single subscription added by the property
                // setter.
                objSender.TextChanged -= tbx_karte_no_new_TextChanged;
                objSender.Text = strDisplay;
                // Rehooked straight after the assignment, so the next user edit is converted
                // again.
                objSender.TextChanged += tbx_karte_no_new_TextChanged;
            }
        }

        /// <summary>
        /// Same half-width conversion for the new-customer-number box, with the same unhook, assign
        /// and rehook order guarding against re-entry.
        /// </summary>
        private void tbx_custnumber_new_TextChanged(object sender, EventArgs e)
        {
            var objSender = (TextBox)sender;
            string strDisplay = objSender.Text;
            // The byte count is taken in code page 932, as in the chart-number handler. For
            // example, "００５" has 3 characters and 6 bytes, so it becomes "005".
            Encoding encSjis = Encoding.GetEncoding(932);
            if (strDisplay.Length < encSjis.GetByteCount(strDisplay))
            {
                strDisplay = Strings.StrConv(strDisplay, VbStrConv.Narrow, 1041);
                // Only this handler is detached during the assignment. The box's KeyUp and
                // KeyPress handlers stay attached, but assigning Text raises neither of them.
                objSender.TextChanged -= tbx_custnumber_new_TextChanged;
                objSender.Text = strDisplay;
                objSender.TextChanged += tbx_custnumber_new_TextChanged;
            }
        }
    }
}
