/*
 * Shows lists of chart items, special symbols and medicines, and inserts the chosen text into a
 * target text box that the owner passes in, keeping a one-step undo snapshot and offering a "last
 * do" text. The constructor only stores the pet id, consult date, target text box and the Undo and
 * LastDo buttons; all database work waits for the Load event. Item, symbol and prescription rows
 * are read from SQL Server into DataTables and then filtered in memory with DataTable.Select to
 * fill the grids and combo boxes. The insert handlers share m_Tbx and the m_text_backup,
 * m_backup_selst and m_backup_font_size snapshot with the undo handlers. Every insert clears that
 * snapshot first and refills it, while each later edit in the text box clears it again.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Data.SqlClient;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Microsoft.VisualBasic;

namespace EvviZo
{
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class UserCtrlEkarteItemList : UserControl
    {
        //Windows フォーム デザイナーで必要とされます。
        private System.ComponentModel.IContainer components;

        /// <summary>
        /// Designer controls. Each one is reached through the matching property further down. For
        /// controls that carry handlers, assigning through the property rather than the field is
        /// what detaches the old events and attaches the new ones.
        /// </summary>
        private C1.Win.C1Command.C1DockingTab C1DockingTab1Renamed;
        private C1.Win.C1Command.C1DockingTabPage C1DockingTabPage1Renamed;
        private C1.Win.C1FlexGrid.C1FlexGrid c1fg_cc_mid_cateRenamed;
        private C1.Win.C1FlexGrid.C1FlexGrid c1fg_ccRenamed;
        private C1.Win.C1Command.C1DockingTabPage C1DockingTabPage2Renamed;
        private C1.Win.C1FlexGrid.C1FlexGrid c1fg_sx_mid_cateRenamed;
        private C1.Win.C1FlexGrid.C1FlexGrid c1fg_sxRenamed;
        private C1.Win.C1Command.C1DockingTabPage C1DockingTabPage3Renamed;
        private C1.Win.C1FlexGrid.C1FlexGrid c1fg_diag_mid_cateRenamed;
        private C1.Win.C1FlexGrid.C1FlexGrid c1fg_diagRenamed;
        private C1.Win.C1Command.C1DockingTabPage C1DockingTabPage4Renamed;
        private C1.Win.C1FlexGrid.C1FlexGrid c1fg_treatRenamed;
        private C1.Win.C1FlexGrid.C1FlexGrid c1fg_treat_mid_cateRenamed;
        private C1.Win.C1Command.C1DockingTabPage C1DockingTabPage5Renamed;
        private System.Windows.Forms.Panel pnl_ps_setRenamed;
        private System.Windows.Forms.Button btn_ps_set3Renamed;
        private System.Windows.Forms.Button btn_ps_set1Renamed;
        private System.Windows.Forms.Button btn_ps_set2Renamed;
        private System.Windows.Forms.Label Label11Renamed;
        private System.Windows.Forms.Panel Panel2Renamed;
        private System.Windows.Forms.Panel pnl_admin_methodRenamed;
        private System.Windows.Forms.RadioButton rbtn_admin_IVHRenamed;
        private System.Windows.Forms.RadioButton rbtn_admin_IMRenamed;
        private System.Windows.Forms.RadioButton rbtn_admin_IVRenamed;
        private System.Windows.Forms.RadioButton rbtn_admin_SCRenamed;
        private System.Windows.Forms.RadioButton rbtn_admin_userRenamed;
        private System.Windows.Forms.RadioButton rbtn_admin_eyeRenamed;
        private System.Windows.Forms.RadioButton rbtn_admin_rectumRenamed;
        private System.Windows.Forms.RadioButton rbtn_admin_inhalantRenamed;
        private System.Windows.Forms.RadioButton rbtn_admin_patchRenamed;
        private System.Windows.Forms.RadioButton rbtn_admin_foreskinRenamed;
        private System.Windows.Forms.RadioButton rbtn_admin_vaginaRenamed;
        private System.Windows.Forms.RadioButton rbtn_admin_externalRenamed;
        private System.Windows.Forms.RadioButton rbtn_admin_earRenamed;
        private System.Windows.Forms.RadioButton rbtn_admin_noseRenamed;
        private System.Windows.Forms.RadioButton rbtn_admin_PORenamed;
        private System.Windows.Forms.TextBox tbx_admin_userRenamed;
        private System.Windows.Forms.Button btn_medicine_addRenamed;
        private System.Windows.Forms.Label lbl_adminRenamed;
        private System.Windows.Forms.TextBox tbx_medicine_amount1Renamed;
        private System.Windows.Forms.ComboBox cbbx_medicine_amount2Renamed;
        private System.Windows.Forms.Panel pnl_medicine_amount_unitRenamed;
        private System.Windows.Forms.RadioButton rbtn_unit_userRenamed;
        private System.Windows.Forms.RadioButton rbtn_unit_dropRenamed;
        private System.Windows.Forms.RadioButton rbtn_unit_packetRenamed;
        private System.Windows.Forms.RadioButton rbtn_unit_TANNIRenamed;
        private System.Windows.Forms.RadioButton rbtn_unit_countRenamed;
        private System.Windows.Forms.RadioButton rbtn_unit_tabletRenamed;
        private System.Windows.Forms.RadioButton rbtn_unit_mgRenamed;
        private System.Windows.Forms.RadioButton rbtn_unit_mlRenamed;
        private System.Windows.Forms.TextBox tbx_medicine_unit_userRenamed;
        private System.Windows.Forms.Label lbl_amountRenamed;
        private System.Windows.Forms.TextBox tbx_medicine_nameRenamed;
        private System.Windows.Forms.Label lbl_nameRenamed;
        private System.Windows.Forms.Panel Panel1Renamed;
        private System.Windows.Forms.Label Label8Renamed;
        private System.Windows.Forms.Button btn_medicine_detailRenamed;
        private System.Windows.Forms.Label Label10Renamed;
        private System.Windows.Forms.Label Label9Renamed;
        private System.Windows.Forms.Label lbl_medicine_admin_doseRenamed;
        private System.Windows.Forms.Label lbl_medicine_efficacyRenamed;
        private System.Windows.Forms.Label Label5Renamed;
        private System.Windows.Forms.Label Label4Renamed;
        private System.Windows.Forms.Button btn_medicine_allRenamed;
        private System.Windows.Forms.Label Label7Renamed;
        private System.Windows.Forms.TextBox tbx_medicine_searchRenamed;
        private System.Windows.Forms.ComboBox cbbx_efficacy_typeRenamed;
        private System.Windows.Forms.ComboBox cbbx_medical_typeRenamed;
        private C1.Win.C1FlexGrid.C1FlexGrid c1fg_medicine_listRenamed;

        /// <summary>
        /// Starts at -1 until the constructor stores the caller's value. It is added to the pet
        /// query and the last-do query as a plain number.
        /// </summary>
        private int m_PetId = -1;
        /// <summary>
        /// When this is empty, get_LastDoTreat disables the LastDo button and runs no query.
        /// </summary>
        private string m_ConsultDate = "";
        /// <summary>
        /// The text box that every insert and undo acts on. OnTboxEntered and C1FlexGrid_Enter
        /// replace it, and while it is null the insert handlers return without doing anything.
        /// </summary>
        private System.Windows.Forms.TextBox m_Tbx = null;
        /// <summary>
        /// Both buttons belong to the owner. This control only switches their Enabled state and
        /// attaches Click handlers to them.
        /// </summary>
        private System.Windows.Forms.Button m_BtnUndo = null;
        private System.Windows.Forms.Button m_BtnLastDo = null;
        /// <summary>
        /// These four category values together form the IN list in both get_item_master queries.
        /// For example, the list reads 10, 20, 40 and 50, joined by KarteText.SqlListSeparator.
        /// </summary>
        private readonly int m_MidCateDx = 10;
        private readonly int m_MidCateTest = 20;
        private readonly int m_MidCateTreat = 40;
        private readonly int m_MidCateSyarui = 50;
        /// <summary>
        /// Filled by get_item_master and then filtered per grid by get_data and get_data_spec. The
        /// tables are created here, so they are empty rather than null when a query fails.
        /// </summary>
        private DataTable m_dtbl_item = new DataTable();
        private DataTable m_dtbl_spec = new DataTable();
        /// <summary>
        /// Captured by C1DockingTab1_Leave through ekarte_cale_class.GetLocation and passed
        /// unchanged to ekarte_cale_class.Handle on a double click.
        /// </summary>
        private Point m_mousedown_C1FlexGrid = default(Point);
        /// <summary>
        /// Stays null until get_hospital_prescription runs. change_efficacy_type and
        /// change_medicine_type call Select on it, so that method must run before either of them.
        /// </summary>
        private DataTable m_dtbl_rpre;
        /// <summary>
        /// A single-level undo snapshot. A null text means there is no snapshot, and undo then
        /// falls back to the text box's own undo keys. The caret and font size are restored only
        /// together with the text.
        /// </summary>
        private string m_text_backup = null;
        private int m_backup_selst = 0;
        private int m_backup_font_size = 0;
        /// <summary>
        /// Replaced by a new table on every get_pet_data call, so after that call it is never null,
        /// even when the query fails.
        /// </summary>
        private DataTable m_dtbl_pet = null;
        /// <summary>
        /// The first result row's text from get_LastDoTreat. It stays empty when no row is found.
        /// </summary>
        private string m_last_do_text = "";

        //UserControl は、コンポーネント一覧に後処理を実行するため dispose をオーバーライドします。
        [DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            // This is the standard dispose pattern: the designer components are released only on
            // an explicit Dispose, not during finalization.
            try
            {
                if (disposing && components != null)
                {
                    components.Dispose();
                }
            }
            finally
            {
                // This sits in finally so the base control is still disposed even if releasing the
                // components throws.
                base.Dispose(disposing);
            }
        }

        /// <summary>
        /// A plain wrapper around the designer field. The Synchronized attribute makes each
        /// assignment take a lock on this instance.
        /// </summary>
        internal virtual C1.Win.C1Command.C1DockingTab C1DockingTab1
        {
            get { return C1DockingTab1Renamed; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { C1DockingTab1Renamed = value; }
        }
        internal virtual C1.Win.C1Command.C1DockingTabPage C1DockingTabPage1
        {
            get { return C1DockingTabPage1Renamed; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { C1DockingTabPage1Renamed = value; }
        }
        internal virtual C1.Win.C1FlexGrid.C1FlexGrid c1fg_cc_mid_cate
        {
            get { return c1fg_cc_mid_cateRenamed; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { c1fg_cc_mid_cateRenamed = value; }
        }
        internal virtual C1.Win.C1FlexGrid.C1FlexGrid c1fg_cc
        {
            get { return c1fg_ccRenamed; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { c1fg_ccRenamed = value; }
        }
        internal virtual C1.Win.C1Command.C1DockingTabPage C1DockingTabPage2
        {
            get { return C1DockingTabPage2Renamed; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { C1DockingTabPage2Renamed = value; }
        }
        internal virtual C1.Win.C1FlexGrid.C1FlexGrid c1fg_sx_mid_cate
        {
            get { return c1fg_sx_mid_cateRenamed; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { c1fg_sx_mid_cateRenamed = value; }
        }
        internal virtual C1.Win.C1FlexGrid.C1FlexGrid c1fg_sx
        {
            get { return c1fg_sxRenamed; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { c1fg_sxRenamed = value; }
        }
        internal virtual C1.Win.C1Command.C1DockingTabPage C1DockingTabPage3
        {
            get { return C1DockingTabPage3Renamed; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { C1DockingTabPage3Renamed = value; }
        }
        internal virtual C1.Win.C1FlexGrid.C1FlexGrid c1fg_diag_mid_cate
        {
            get { return c1fg_diag_mid_cateRenamed; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { c1fg_diag_mid_cateRenamed = value; }
        }
        internal virtual C1.Win.C1FlexGrid.C1FlexGrid c1fg_diag
        {
            get { return c1fg_diagRenamed; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { c1fg_diagRenamed = value; }
        }
        internal virtual C1.Win.C1Command.C1DockingTabPage C1DockingTabPage4
        {
            get { return C1DockingTabPage4Renamed; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { C1DockingTabPage4Renamed = value; }
        }
        internal virtual C1.Win.C1FlexGrid.C1FlexGrid c1fg_treat
        {
            get { return c1fg_treatRenamed; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { c1fg_treatRenamed = value; }
        }
        internal virtual C1.Win.C1FlexGrid.C1FlexGrid c1fg_treat_mid_cate
        {
            get { return c1fg_treat_mid_cateRenamed; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { c1fg_treat_mid_cateRenamed = value; }
        }
        internal virtual C1.Win.C1Command.C1DockingTabPage C1DockingTabPage5
        {
            get { return C1DockingTabPage5Renamed; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { C1DockingTabPage5Renamed = value; }
        }
        internal virtual System.Windows.Forms.Panel pnl_ps_set
        {
            get { return pnl_ps_setRenamed; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { pnl_ps_setRenamed = value; }
        }

        /// <summary>
        /// The setter moves the Click handler from the old button to the new one, so replacing the
        /// control never leaves a handler on a discarded button or attaches two to the same one.
        /// </summary>
        internal virtual System.Windows.Forms.Button btn_ps_set3
        {
            get { return btn_ps_set3Renamed; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // The delegate is built once so that the identical handler is both removed and
                // added. Removing a handler that was never attached does nothing.
                System.EventHandler __oEvent1 = btn_ps_set3_Clicked;
                // The old value is null on first assignment, which is why the detach step is
                // guarded.
                if (btn_ps_set3Renamed != null)
                {
                    btn_ps_set3Renamed.Click -= __oEvent1;
                }
                // The field is assigned before re-attaching, so the handler goes onto the new
                // control, not the old one.
                btn_ps_set3Renamed = value;
                if (btn_ps_set3Renamed != null)
                {
                    btn_ps_set3Renamed.Click += __oEvent1;
                }
            }
        }
        /// <summary>
        /// This follows the same detach, assign and re-attach pattern as btn_ps_set3, with
        /// btn_ps_set1_Clicked as the handler.
        /// </summary>
        internal virtual System.Windows.Forms.Button btn_ps_set1
        {
            get { return btn_ps_set1Renamed; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler __oEvent1 = btn_ps_set1_Clicked;
                if (btn_ps_set1Renamed != null)
                {
                    btn_ps_set1Renamed.Click -= __oEvent1;
                }
                btn_ps_set1Renamed = value;
                if (btn_ps_set1Renamed != null)
                {
                    btn_ps_set1Renamed.Click += __oEvent1;
                }
            }
        }
        /// <summary>
        /// This follows the same pattern, with btn_ps_set2_Clicked as the handler.
        /// </summary>
        internal virtual System.Windows.Forms.Button btn_ps_set2
        {
            get { return btn_ps_set2Renamed; }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler __oEvent1 = btn_ps_set2_Clicked;
                if (btn_ps_set2Renamed != null)
                {
                    btn_ps_set2Renamed.Click -= __oEvent1;
                }
                btn_ps_set2Renamed = value;
                if (btn_ps_set2Renamed != null)
                {
                    btn_ps_set2Renamed.Click += __oEvent1;
                }
            }
        }
        internal virtual System.Windows.Forms.Label Label11
        {
            get { return Label11Renamed; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { Label11Renamed = value; }
        }
        internal virtual System.Windows.Forms.Panel Panel2
        {
            get { return Panel2Renamed; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { Panel2Renamed = value; }
        }
        internal virtual System.Windows.Forms.Panel pnl_admin_method
        {
            get { return pnl_admin_methodRenamed; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { pnl_admin_methodRenamed = value; }
        }
        internal virtual System.Windows.Forms.RadioButton rbtn_admin_IVH
        {
            get { return rbtn_admin_IVHRenamed; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { rbtn_admin_IVHRenamed = value; }
        }
        internal virtual System.Windows.Forms.RadioButton rbtn_admin_IM
        {
            get { return rbtn_admin_IMRenamed; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { rbtn_admin_IMRenamed = value; }
        }
        internal virtual System.Windows.Forms.RadioButton rbtn_admin_IV
        {
            get { return rbtn_admin_IVRenamed; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { rbtn_admin_IVRenamed = value; }
        }
        internal virtual System.Windows.Forms.RadioButton rbtn_admin_SC
        {
            get { return rbtn_admin_SCRenamed; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { rbtn_admin_SCRenamed = value; }
        }
        /// <summary>
        /// Two handlers move together here: Click and CheckedChanged. Both are removed from the old
        /// radio button before either is added to the new one.
        /// </summary>
        internal virtual System.Windows.Forms.RadioButton rbtn_admin_user
        {
            get { return rbtn_admin_userRenamed; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler __oEvent1 = rbtn_admin_user_Click;
                System.EventHandler __oEvent2 = rbtn_admin_user_CheckedChanged;
                if (rbtn_admin_userRenamed != null)
                {
                    rbtn_admin_userRenamed.Click -= __oEvent1;
                    rbtn_admin_userRenamed.CheckedChanged -= __oEvent2;
                }
                rbtn_admin_userRenamed = value;
                if (rbtn_admin_userRenamed != null)
                {
                    rbtn_admin_userRenamed.Click += __oEvent1;
                    rbtn_admin_userRenamed.CheckedChanged += __oEvent2;
                }
            }
        }
        internal virtual System.Windows.Forms.RadioButton rbtn_admin_eye
        {
            get { return rbtn_admin_eyeRenamed; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { rbtn_admin_eyeRenamed = value; }
        }
        internal virtual System.Windows.Forms.RadioButton rbtn_admin_rectum
        {
            get { return rbtn_admin_rectumRenamed; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { rbtn_admin_rectumRenamed = value; }
        }
        internal virtual System.Windows.Forms.RadioButton rbtn_admin_inhalant
        {
            get { return rbtn_admin_inhalantRenamed; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { rbtn_admin_inhalantRenamed = value; }
        }
        internal virtual System.Windows.Forms.RadioButton rbtn_admin_patch
        {
            get { return rbtn_admin_patchRenamed; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { rbtn_admin_patchRenamed = value; }
        }
        internal virtual System.Windows.Forms.RadioButton rbtn_admin_foreskin
        {
            get { return rbtn_admin_foreskinRenamed; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { rbtn_admin_foreskinRenamed = value; }
        }
        internal virtual System.Windows.Forms.RadioButton rbtn_admin_vagina
        {
            get { return rbtn_admin_vaginaRenamed; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { rbtn_admin_vaginaRenamed = value; }
        }
        internal virtual System.Windows.Forms.RadioButton rbtn_admin_external
        {
            get { return rbtn_admin_externalRenamed; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { rbtn_admin_externalRenamed = value; }
        }
        internal virtual System.Windows.Forms.RadioButton rbtn_admin_ear
        {
            get { return rbtn_admin_earRenamed; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { rbtn_admin_earRenamed = value; }
        }
        internal virtual System.Windows.Forms.RadioButton rbtn_admin_nose
        {
            get { return rbtn_admin_noseRenamed; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { rbtn_admin_noseRenamed = value; }
        }
        internal virtual System.Windows.Forms.RadioButton rbtn_admin_PO
        {
            get { return rbtn_admin_PORenamed; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { rbtn_admin_PORenamed = value; }
        }
        internal virtual System.Windows.Forms.TextBox tbx_admin_user
        {
            get { return tbx_admin_userRenamed; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { tbx_admin_userRenamed = value; }
        }
        /// <summary>
        /// The add button's Click is wired to Button_admin_Click.
        /// </summary>
        internal virtual System.Windows.Forms.Button btn_medicine_add
        {
            get { return btn_medicine_addRenamed; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler __oEvent1 = Button_admin_Click;
                if (btn_medicine_addRenamed != null)
                {
                    btn_medicine_addRenamed.Click -= __oEvent1;
                }
                btn_medicine_addRenamed = value;
                if (btn_medicine_addRenamed != null)
                {
                    btn_medicine_addRenamed.Click += __oEvent1;
                }
            }
        }
        internal virtual System.Windows.Forms.Label lbl_admin
        {
            get { return lbl_adminRenamed; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { lbl_adminRenamed = value; }
        }
        /// <summary>
        /// TextChanged and KeyPress both move to the new text box, so the amount box keeps its
        /// filtering and change handling after any reassignment.
        /// </summary>
        internal virtual System.Windows.Forms.TextBox tbx_medicine_amount1
        {
            get { return tbx_medicine_amount1Renamed; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler __oEvent1 = tbx_medicine_amount1_TextChanged;
                System.Windows.Forms.KeyPressEventHandler __oEvent2 = medicine_amount1_keypress_event;
                if (tbx_medicine_amount1Renamed != null)
                {
                    tbx_medicine_amount1Renamed.TextChanged -= __oEvent1;
                    tbx_medicine_amount1Renamed.KeyPress -= __oEvent2;
                }
                tbx_medicine_amount1Renamed = value;
                if (tbx_medicine_amount1Renamed != null)
                {
                    tbx_medicine_amount1Renamed.TextChanged += __oEvent1;
                    tbx_medicine_amount1Renamed.KeyPress += __oEvent2;
                }
            }
        }
        /// <summary>
        /// Only KeyPress is wired for this combo box.
        /// </summary>
        internal virtual System.Windows.Forms.ComboBox cbbx_medicine_amount2
        {
            get { return cbbx_medicine_amount2Renamed; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                System.Windows.Forms.KeyPressEventHandler __oEvent1 = medicine_amount2_keypress_event;
                if (cbbx_medicine_amount2Renamed != null)
                {
                    cbbx_medicine_amount2Renamed.KeyPress -= __oEvent1;
                }
                cbbx_medicine_amount2Renamed = value;
                if (cbbx_medicine_amount2Renamed != null)
                {
                    cbbx_medicine_amount2Renamed.KeyPress += __oEvent1;
                }
            }
        }
        internal virtual System.Windows.Forms.Panel pnl_medicine_amount_unit
        {
            get { return pnl_medicine_amount_unitRenamed; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { pnl_medicine_amount_unitRenamed = value; }
        }
        /// <summary>
        /// Same two-event pattern as rbtn_admin_user, using the unit handlers.
        /// </summary>
        internal virtual System.Windows.Forms.RadioButton rbtn_unit_user
        {
            get { return rbtn_unit_userRenamed; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler __oEvent1 = rbtn_unit_user_Click;
                System.EventHandler __oEvent2 = rbtn_unit_user_CheckedChanged;
                if (rbtn_unit_userRenamed != null)
                {
                    rbtn_unit_userRenamed.Click -= __oEvent1;
                    rbtn_unit_userRenamed.CheckedChanged -= __oEvent2;
                }
                rbtn_unit_userRenamed = value;
                if (rbtn_unit_userRenamed != null)
                {
                    rbtn_unit_userRenamed.Click += __oEvent1;
                    rbtn_unit_userRenamed.CheckedChanged += __oEvent2;
                }
            }
        }
        internal virtual System.Windows.Forms.RadioButton rbtn_unit_drop
        {
            get { return rbtn_unit_dropRenamed; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { rbtn_unit_dropRenamed = value; }
        }
        internal virtual System.Windows.Forms.RadioButton rbtn_unit_packet
        {
            get { return rbtn_unit_packetRenamed; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { rbtn_unit_packetRenamed = value; }
        }
        internal virtual System.Windows.Forms.RadioButton rbtn_unit_TANNI
        {
            get { return rbtn_unit_TANNIRenamed; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { rbtn_unit_TANNIRenamed = value; }
        }
        internal virtual System.Windows.Forms.RadioButton rbtn_unit_count
        {
            get { return rbtn_unit_countRenamed; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { rbtn_unit_countRenamed = value; }
        }
        internal virtual System.Windows.Forms.RadioButton rbtn_unit_tablet
        {
            get { return rbtn_unit_tabletRenamed; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { rbtn_unit_tabletRenamed = value; }
        }
        internal virtual System.Windows.Forms.RadioButton rbtn_unit_mg
        {
            get { return rbtn_unit_mgRenamed; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { rbtn_unit_mgRenamed = value; }
        }
        internal virtual System.Windows.Forms.RadioButton rbtn_unit_ml
        {
            get { return rbtn_unit_mlRenamed; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { rbtn_unit_mlRenamed = value; }
        }
        internal virtual System.Windows.Forms.TextBox tbx_medicine_unit_user
        {
            get { return tbx_medicine_unit_userRenamed; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { tbx_medicine_unit_userRenamed = value; }
        }
        internal virtual System.Windows.Forms.Label lbl_amount
        {
            get { return lbl_amountRenamed; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { lbl_amountRenamed = value; }
        }
        internal virtual System.Windows.Forms.TextBox tbx_medicine_name
        {
            get { return tbx_medicine_nameRenamed; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { tbx_medicine_nameRenamed = value; }
        }
        internal virtual System.Windows.Forms.Label lbl_name
        {
            get { return lbl_nameRenamed; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { lbl_nameRenamed = value; }
        }
        internal virtual System.Windows.Forms.Panel Panel1
        {
            get { return Panel1Renamed; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { Panel1Renamed = value; }
        }

        internal virtual System.Windows.Forms.Label Label8
        {
            get { return Label8Renamed; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { Label8Renamed = value; }
        }
        /// <summary>
        /// The detail button's Click is wired to lbl_medicine_zoom_Clicked. The handler name refers
        /// to a label, but here it is attached to this button.
        /// </summary>
        internal virtual System.Windows.Forms.Button btn_medicine_detail
        {
            get { return btn_medicine_detailRenamed; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler __oEvent1 = lbl_medicine_zoom_Clicked;
                if (btn_medicine_detailRenamed != null)
                {
                    btn_medicine_detailRenamed.Click -= __oEvent1;
                }
                btn_medicine_detailRenamed = value;
                if (btn_medicine_detailRenamed != null)
                {
                    btn_medicine_detailRenamed.Click += __oEvent1;
                }
            }
        }

        internal virtual System.Windows.Forms.Label Label10
        {
            get { return Label10Renamed; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { Label10Renamed = value; }
        }
        internal virtual System.Windows.Forms.Label Label9
        {
            get { return Label9Renamed; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { Label9Renamed = value; }
        }
        internal virtual System.Windows.Forms.Label lbl_medicine_admin_dose
        {
            get { return lbl_medicine_admin_doseRenamed; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { lbl_medicine_admin_doseRenamed = value; }
        }
        internal virtual System.Windows.Forms.Label lbl_medicine_efficacy
        {
            get { return lbl_medicine_efficacyRenamed; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { lbl_medicine_efficacyRenamed = value; }
        }
        internal virtual System.Windows.Forms.Label Label5
        {
            get { return Label5Renamed; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { Label5Renamed = value; }
        }
        internal virtual System.Windows.Forms.Label Label4
        {
            get { return Label4Renamed; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { Label4Renamed = value; }
        }
        /// <summary>
        /// The all button's Click is wired to Button_all_Click.
        /// </summary>
        internal virtual System.Windows.Forms.Button btn_medicine_all
        {
            get { return btn_medicine_allRenamed; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler __oEvent1 = Button_all_Click;
                if (btn_medicine_allRenamed != null)
                {
                    btn_medicine_allRenamed.Click -= __oEvent1;
                }
                btn_medicine_allRenamed = value;
                if (btn_medicine_allRenamed != null)
                {
                    btn_medicine_allRenamed.Click += __oEvent1;
                }
            }
        }
        internal virtual System.Windows.Forms.Label Label7
        {
            get { return Label7Renamed; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { Label7Renamed = value; }
        }
        /// <summary>
        /// The search box runs TextBox_Search_TextChanged on each text change, which includes
        /// programmatic changes.
        /// </summary>
        internal virtual System.Windows.Forms.TextBox tbx_medicine_search
        {
            get { return tbx_medicine_searchRenamed; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler __oEvent1 = TextBox_Search_TextChanged;
                if (tbx_medicine_searchRenamed != null)
                {
                    tbx_medicine_searchRenamed.TextChanged -= __oEvent1;
                }
                tbx_medicine_searchRenamed = value;
                if (tbx_medicine_searchRenamed != null)
                {
                    tbx_medicine_searchRenamed.TextChanged += __oEvent1;
                }
            }
        }
        /// <summary>
        /// SelectedIndexChanged leads to search_by_efficacy_type through the handler below.
        /// </summary>
        internal virtual System.Windows.Forms.ComboBox cbbx_efficacy_type
        {
            get { return cbbx_efficacy_typeRenamed; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler __oEvent1 = Combobox_efficacy_type_SelectedIndexChanged;
                if (cbbx_efficacy_typeRenamed != null)
                {
                    cbbx_efficacy_typeRenamed.SelectedIndexChanged -= __oEvent1;
                }
                cbbx_efficacy_typeRenamed = value;
                if (cbbx_efficacy_typeRenamed != null)
                {
                    cbbx_efficacy_typeRenamed.SelectedIndexChanged += __oEvent1;
                }
            }
        }
        /// <summary>
        /// Combobox_medical_type_Clicked is attached to SelectedIndexChanged, not Click, so it runs
        /// on every change of the selected index, including changes made from code.
        /// </summary>
        internal virtual System.Windows.Forms.ComboBox cbbx_medical_type
        {
            get { return cbbx_medical_typeRenamed; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler __oEvent1 = Combobox_medical_type_Clicked;
                if (cbbx_medical_typeRenamed != null)
                {
                    cbbx_medical_typeRenamed.SelectedIndexChanged -= __oEvent1;
                }
                cbbx_medical_typeRenamed = value;
                if (cbbx_medical_typeRenamed != null)
                {
                    cbbx_medical_typeRenamed.SelectedIndexChanged += __oEvent1;
                }
            }
        }
        /// <summary>
        /// Four grid events move together: SelChange, DoubleClick, Leave and Enter.
        /// </summary>
        internal virtual C1.Win.C1FlexGrid.C1FlexGrid c1fg_medicine_list
        {
            get { return c1fg_medicine_listRenamed; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler __oEvent1 = c1fg_medicine_list_SelChange;
                System.EventHandler __oEvent2 = c1fg_medicine_list_DoubleClick;
                System.EventHandler __oEvent3 = c1fg_medicine_list_Leave;
                System.EventHandler __oEvent4 = c1fg_medicine_list_Enter;
                if (c1fg_medicine_listRenamed != null)
                {
                    c1fg_medicine_listRenamed.SelChange -= __oEvent1;
                    c1fg_medicine_listRenamed.DoubleClick -= __oEvent2;
                    c1fg_medicine_listRenamed.Leave -= __oEvent3;
                    c1fg_medicine_listRenamed.Enter -= __oEvent4;
                }
                c1fg_medicine_listRenamed = value;
                if (c1fg_medicine_listRenamed != null)
                {
                    c1fg_medicine_listRenamed.SelChange += __oEvent1;
                    c1fg_medicine_listRenamed.DoubleClick += __oEvent2;
                    c1fg_medicine_listRenamed.Leave += __oEvent3;
                    c1fg_medicine_listRenamed.Enter += __oEvent4;
                }
            }
        }

        // 院内薬剤選択アイテムで患蓄選択時にイベント発生
        // <param name="ryokin_no">患蓄選択アイテムの料金番号</param>
        internal delegate void AddSpecItemEventHandler(string ryokin_no);
        /// <summary>
        /// Raised by OnMIDCATEClicked with the grid's ColAmount value, but only when that value is
        /// numeric. Subscribers receive it as a string.
        /// </summary>
        internal event AddSpecItemEventHandler AddSpecItem;

        // コンストラクタ
        public UserCtrlEkarteItemList(int pet_id, string consult_date, System.Windows.Forms.TextBox tbx, System.Windows.Forms.Button btn_undo, System.Windows.Forms.Button btn_last_do)
        {
            // The Load handler is attached before InitializeComponent, so every database read and
            // grid fill happens on first load rather than in the constructor.
            Load += Ekarte_item_list_Load;

            // Controls are created and assigned here. Any property setter that is used attaches
            // its events at this point.
            InitializeComponent();

            // IDとカルテ入力日の指定
            m_PetId = pet_id;
            // These values feed the SQL in get_LastDoTreat and get_pet_data.
            m_ConsultDate = consult_date;

            // 操作対象テキストボックスの指定
            m_Tbx = tbx;

            // Undo/LastDo用ボタンの指定
            m_BtnUndo = btn_undo;
            // m_BtnUndo must not be null: the Load handler attaches to its Click, and several
            // handlers set its Enabled property.
            m_BtnLastDo = btn_last_do;

        }

        /// <summary>
        /// The order matters here. Item data is loaded before the grids are filled from it, and
        /// get_LastDoTreat decides whether LastDo is enabled. Each Load run attaches OnUndoTboxMain
        /// to the owner's Undo button once more.
        /// </summary>
        private void Ekarte_item_list_Load(object sender, EventArgs e)
        {

            load_item_data();

            init_item_grids();

            // 処置LastDo取得
            get_LastDoTreat();

            // UNDOボタン押下時の処理
            m_BtnUndo.Click += OnUndoTboxMain;

            init_medicine_list();

        }

        /// <summary>
        /// Loads the item rows for the four categories, then the same items joined with the special
        /// table. Any exception is swallowed, leaving one or both tables empty or only partly
        /// filled, and the grids then show fewer rows.
        /// </summary>
        private void get_item_master()
        {

            try
            {
                using (SqlConnection conn = new SqlConnection(ModuleGlobal.gCON_DB_KCROUNDED))
                {
                    // The using block closes the connection whether or not the load succeeds.
                    conn.Open();
                    SqlCommand cmd = conn.CreateCommand();
                    cmd.CommandText = KarteText.SqlSelectFrom + ModuleGlobal.TBL_KUTA + KarteText.SqlWhereMidCateIn
                        + m_MidCateDx.ToString() + KarteText.SqlListSeparator
                        + m_MidCateTest.ToString() + KarteText.SqlListSeparator
                        + m_MidCateTreat.ToString() + KarteText.SqlListSeparator
                        + m_MidCateSyarui.ToString() + KarteText.SqlCloseParen;
                    // The same command object is reused for the second query by replacing its
                    // text.
                    m_dtbl_item.Load(cmd.ExecuteReader());

                    cmd.CommandText = KarteText.SqlSelectFrom + ModuleGlobal.TBL_KUTA + KarteText.SqlJoin
                        + ModuleGlobal.TBL_SPECIAL + KarteText.SqlJoinWhereMidCateIn
                        + m_MidCateDx.ToString() + KarteText.SqlListSeparator
                        + m_MidCateTest.ToString() + KarteText.SqlListSeparator
                        + m_MidCateTreat.ToString() + KarteText.SqlListSeparator
                        + m_MidCateSyarui.ToString() + KarteText.SqlCloseParen;
                    m_dtbl_spec.Load(cmd.ExecuteReader());
                }
            }
            catch (Exception)
            {
            }

        }

        /// <summary>
        /// 項目リストから項目を読込
        /// </summary>
        /// <param name="c1fg"></param>
        /// <param name="mid_cate"></param>
        /// <remarks></remarks>
        private void get_data(C1.Win.C1FlexGrid.C1FlexGrid c1fg, int mid_cate)
        {

            // 初期化
            c1fg.Row = -1;
            // RemoveItem with no index removes the last row, so this loop runs Rows.Count minus
            // Rows.Fixed times and keeps the header rows. For example, with a count of 5 and 1
            // fixed row, i goes from 4 to 1, giving four removals.
            for (int i = c1fg.Rows.Count - 1; i >= c1fg.Rows.Fixed; i--)
            {
                c1fg.RemoveItem();
            }

            // 表示データを読込
            DataRow[] r = m_dtbl_item.Select("mid_cate = " + mid_cate.ToString(), "disp_number");
            foreach (DataRow dr in r)
            {
                // Two values are added per row, in grid column order: the display text first, then
                // the item id.
                c1fg.AddItem(new object[] { dr["surgery_item"], dr["item_id"] });
            }

        }

        /// <summary>
        /// 特殊記号リストから特殊記号を読込
        /// </summary>
        /// <param name="c1fg"></param>
        /// <param name="mid_cate"></param>
        /// <param name="sub_cate"></param>
        /// <remarks></remarks>
        private void get_data_spec(C1.Win.C1FlexGrid.C1FlexGrid c1fg, int mid_cate, int sub_cate)
        {
            // Repaints are suspended while clearing and again while filling. The finally block
            // ends the second suspension even when a row conversion throws.
            try
            {
                c1fg.BeginUpdate();

                // 初期化
                c1fg.Row = -1;
                for (int i = c1fg.Rows.Count - 1; i >= c1fg.Rows.Fixed; i--)
                {
                    c1fg.RemoveItem();
                }
                c1fg.EndUpdate();
                c1fg.BeginUpdate();

                // 表示データを読込
                DataRow[] o;

                // A sub_cate of 99 switches to the default-value filter and sorts by reserve
                // number. Any other value filters by that sub-category and sorts by symbol number.
                if (sub_cate != 99)
                {
                    o = m_dtbl_spec.Select("mid_cate = " + mid_cate.ToString() + KarteText.FilterAndSubCate + sub_cate.ToString(), KarteText.ColKigoNumber);
                }
                else
                {
                    o = m_dtbl_spec.Select("mid_cate = " + mid_cate.ToString() + KarteText.FilterSpecDefault, KarteText.ColReserveNumber);
                }

                foreach (DataRow dr in o)
                {
                    // These conversions throw on a null database value. The catch then stops
                    // filling silently, and the rows added before the failing one stay in the
                    // grid.
                    int special_id = Convert.ToInt32(dr[KarteText.ColSpecialId]);
                    int kigo_number = Convert.ToInt32(dr[KarteText.ColKigoNumber]);
                    string dtbl_kigo = Convert.ToString(dr[KarteText.ColKigo]);
                    bool float_kigo = Convert.ToBoolean(dr[KarteText.ColFloatKigo]);
                    int r_number = Convert.ToInt32(dr[KarteText.ColReserveNumber]);
                    // The unmodified symbol is kept in kigo_org. Only the displayed copy has every
                    // ● removed, so "●A" shows as "A" while "●A" is still stored.
                    string kigo_org = dtbl_kigo;
                    dtbl_kigo = dtbl_kigo.Replace("●", "");   // 記号の●を削除
                    string dtbl_name;
                    // A null default value becomes "", which then counts as non-numeric below.
                    if (!Convert.IsDBNull(dr[KarteText.ColDefaultValue]))
                    {
                        dtbl_name = Convert.ToString(dr[KarteText.ColDefaultValue]);
                    }
                    else
                    {
                        dtbl_name = "";
                    }
                    string IS_NUMBER;
                    // Numeric defaults such as "5" get KarteText.NumberMark. Text or empty
                    // defaults get "".
                    if (!Information.IsNumeric(dtbl_name))
                    {
                        IS_NUMBER = "";
                    }
                    else
                    {
                        IS_NUMBER = KarteText.NumberMark;
                    }

                    // The eight values must match the grid's column order exactly.
                    c1fg.AddItem(new object[] { special_id, kigo_number, dtbl_kigo, float_kigo, r_number, kigo_org, dtbl_name, IS_NUMBER });
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                c1fg.EndUpdate();
            }
        }

        /// <summary>
        /// Restores the target text box's normal colour and passes it to ekarte_cale_class.UNHandle
        /// when an item grid loses focus.
        /// </summary>
        private void OnItemGridLeaved(object sender, EventArgs e)
        {

            // 院内処方のMouseDownイベントハンドラを解除
            if (m_Tbx != null)
            {
                m_Tbx.BackColor = SystemColors.Window;
                ekarte_cale_class.UNHandle(m_Tbx);
            }

        }

        /// <summary>
        /// Inserts the selected row's symbol text at the caret of the target text box and records
        /// an undo snapshot. For rows whose ColAmount is numeric, it also raises AddSpecItem.
        /// </summary>
        private void OnMIDCATEClicked(object sender, EventArgs e)
        {

            // 選択したC1FlexGridオブジェクト
            C1.Win.C1FlexGrid.C1FlexGrid c1fg = (C1.Win.C1FlexGrid.C1FlexGrid)sender;
            // 見出し行（０行目）なら以降の処理をパス
            if (c1fg.MouseRow < c1fg.Rows.Fixed)
                return;
            // 直前に操作したテキストボックスがあれば...
            System.Windows.Forms.TextBox tbx = m_Tbx;
            if (tbx == null)
                return;
            // 中カテゴリ名取得
            string surgery_item = Convert.ToString(c1fg[c1fg.Row, KarteText.ColKigo]);
            // 対象テキストボックスのカーソル位置とフォントサイズを記憶
            int selst = tbx.SelectionStart + tbx.SelectionLength;
            int selft = ekarte_cale_class.get_font_size(tbx);
            // テキストをバックアップ（UNDOポイントとして記憶）
            m_text_backup = tbx.Text;
            m_backup_selst = selst;
            m_backup_font_size = selft;
            // 挿入場所を決めて文字列の挿入
            tbx.TextChanged -= OnTboxTextChanged;
            tbx.Focus();
            tbx.Text = tbx.Text.Insert(selst, surgery_item);
            tbx.SelectionStart = selst + surgery_item.Length;
            // The font size is applied after Text is replaced, keeping the size that was read
            // before the insert.
            ekarte_cale_class.set_font_size(tbx, selft);
            tbx.TextChanged += OnTboxTextChanged;
            // UNDOボタンを使用可能状態に。
            m_BtnUndo.Enabled = true;
            // 院内薬剤なら選択した時点で入力欄にダブルクリックしたかのように振舞わせる
            if (Information.IsNumeric(Convert.ToString(c1fg[c1fg.Row, KarteText.ColAmount])))
            {
                string ryokin_no = Convert.ToString(c1fg[c1fg.Row, KarteText.ColAmount]);
                // The event is copied into a local first, so the null check and the call see the
                // same subscriber list.
                AddSpecItemEventHandler handler = AddSpecItem;
                if (handler != null)
                {
                    handler(ryokin_no);
                }
            }

        }

        /// <summary>
        /// Marks the target text box and hands it to ekarte_cale_class.Handle, together with the
        /// point captured when the docking tab was last left.
        /// </summary>
        private void OnDblClicked(object sender, EventArgs e)
        {

            if (m_Tbx != null)
            {
                m_Tbx.BackColor = Color.LemonChiffon;
                ekarte_cale_class.Handle(m_Tbx, m_mousedown_C1FlexGrid);
            }

        }
        /// <summary>
        /// Does the same as OnItemGridLeaved: it resets the colour and calls UNHandle.
        /// </summary>
        private void OnLeaved(object sender, EventArgs e)
        {

            // 院内処方のMouseDownイベントハンドラを解除
            if (m_Tbx != null)
            {
                m_Tbx.BackColor = SystemColors.Window;
                ekarte_cale_class.UNHandle(m_Tbx);
            }

        }


        /// <summary>
        /// The previous target's colour is reset before the new one is stored, so only one box is
        /// highlighted at a time. The sender must be a TextBox, or the cast throws.
        /// </summary>
        private void OnTboxEntered(object sender, EventArgs e)
        {

            if (m_Tbx != null)
                m_Tbx.BackColor = SystemColors.Window;
            // 操作対象のテキストボックスを記憶
            m_Tbx = (System.Windows.Forms.TextBox)sender;

            m_Tbx.BackColor = Color.LemonChiffon;

        }

        /// <summary>
        /// Saves the location from ekarte_cale_class.GetLocation for the next OnDblClicked.
        /// </summary>
        private void C1DockingTab1_Leave(object sender, System.ComponentModel.CancelEventArgs e)
        {

            m_mousedown_C1FlexGrid = ekarte_cale_class.GetLocation();

        }

        /// <summary>
        /// Stores the sender as the target text box. The sender has to be a TextBox, or the cast
        /// throws InvalidCastException.
        /// </summary>
        private void C1FlexGrid_Enter(object sender, EventArgs e)
        {
            m_Tbx = (System.Windows.Forms.TextBox)sender;

        }

        /// <summary>
        /// Replaces m_dtbl_rpre with a fresh table on every call. On failure the message is shown
        /// and the table stays empty but not null.
        /// </summary>
        private void get_hospital_prescription()
        {

            m_dtbl_rpre = new DataTable();
            // With CaseSensitive set, the string comparisons in later Select filters, including
            // the LIKE in change_medicine_type, treat upper and lower case as different.
            m_dtbl_rpre.CaseSensitive = true;
            try
            {
                // The adapter opens and closes its own connection around Fill.
                using (SqlDataAdapter adapter = new SqlDataAdapter(KarteText.SqlSelectFrom + ModuleGlobal.TBL_RPRE + KarteText.SqlRpreTail, ModuleGlobal.gCON_DB_KCROUNDED))
                {
                    adapter.Fill(m_dtbl_rpre);
                }
            }
            catch (Exception ex)
            {
                MessageBox.Show(ex.Message);
            }

        }

        private void Combobox_efficacy_type_SelectedIndexChanged(object sender, System.EventArgs e)
        {

            search_by_efficacy_type();

        }

        /// <summary>
        /// Builds the medical type list: "(すべて)" first, then each distinct trimmed SortKey in sort
        /// order. It then passes the list to fill_cbbx_medical_type.
        /// </summary>
        private void change_efficacy_type()
        {

            var keyList = new List<string>();

            // 最初の行を追加
            keyList.Add("(すべて)");

            // A null filter selects every row, sorted by SortKey.
            DataRow[] r = m_dtbl_rpre.Select(null, "SortKey");
            foreach (DataRow dr in r)
            {
                // 院内処方カテゴリを格納する
                string key = Convert.ToString(dr["SortKey"]).Trim();
                // すでに含まれていないかのチェック
                if (!keyList.Contains(key))
                {

                    keyList.Add(key);

                }
            }

            fill_cbbx_medical_type(keyList);

        }

        /// <summary>
        /// Same as change_efficacy_type, but limited to rows whose Group_ID matches the efficacy
        /// value.
        /// </summary>
        private void change_medicine_type(string efficacy)
        {

            var keyList = new List<string>();

            // 最初の行を追加
            keyList.Add("(すべて)");

            // The efficacy value goes between the quotes unchanged. Without * or % in it, LIKE
            // keeps only Group_ID values equal to it, and case matters because the table is
            // case-sensitive.
            DataRow[] r = m_dtbl_rpre.Select("Group_ID LIKE '" + efficacy + "'", "SortKey");

            foreach (DataRow dr in r)
            {
                // 院内処方カテゴリーを格納する
                string key = Convert.ToString(dr["SortKey"]).Trim();

                // すでに含まれていないかのチェック
                if (!keyList.Contains(key))
                {

                    keyList.Add(key);
                }

            }

            fill_cbbx_medical_type(keyList);

        }

        /// <summary>
        /// Uses the snapshot when one exists. Otherwise it focuses the text box and sends
        /// KarteText.UndoKeys so the box's own undo acts. Either way, the button is disabled
        /// afterwards, even when there is no target.
        /// </summary>
        private void OnUndoTboxMain(object sender, EventArgs e)
        {
            if (m_Tbx != null)
            {
                if (m_text_backup != null)
                {
                    undo_textbox(m_Tbx);
                }
                else
                {
                    m_Tbx.Focus();
                    SendKeys.Send(KarteText.UndoKeys);
                }
            }
            m_BtnUndo.Enabled = false;
        }

        /// <summary>
        /// Puts back the snapshot text with OnTboxTextChanged detached, then restores the caret and
        /// font size. It then clears the snapshot, so a second undo takes the key-based path.
        /// </summary>
        private void undo_textbox(System.Windows.Forms.TextBox tbx)
        {
            if (m_text_backup != null)
            {
                tbx.Focus();
                tbx.TextChanged -= OnTboxTextChanged;
                tbx.Text = m_text_backup;
                tbx.TextChanged += OnTboxTextChanged;
                // The caret returns to the stored insertion point, which was the end of the old
                // selection.
                tbx.SelectionStart = m_backup_selst;
                ekarte_cale_class.set_font_size(tbx, m_backup_font_size);
                m_text_backup = null;
                m_backup_selst = 0;
                m_backup_font_size = 0;
            }
        }

        /// <summary>
        /// Any edit made outside the insert and undo code makes the snapshot out of date, so it is
        /// dropped. A later undo then uses the text box's own undo instead of putting back stale
        /// text.
        /// </summary>
        private void OnTboxTextChanged(object sender, EventArgs e)
        {
            m_text_backup = null;
            m_backup_selst = 0;
            m_backup_font_size = 0;
        }

        /// <summary>
        /// Typing without Ctrl enables Undo. Ctrl combinations leave the button unchanged.
        /// </summary>
        private void OnTboxKeyPress(object sender, KeyPressEventArgs e)
        {
            if ((Control.ModifierKeys & Keys.Control) != Keys.Control)
            {
                m_BtnUndo.Enabled = true;
            }
        }

        /// <summary>
        /// Reads the pet row for m_PetId by joining the pet info table with the pet table. Errors
        /// are shown with an exclamation icon, and the table then stays empty.
        /// </summary>
        private void get_pet_data()
        {
            m_dtbl_pet = new DataTable();
            try
            {
                string sqlstring = "";
                sqlstring = sqlstring + KarteText.SqlSelectFrom + ModuleGlobal.TBL_PET_INFO + KarteText.SqlPetInfoAlias;
                sqlstring = sqlstring + KarteText.SqlInnerJoin + ModuleGlobal.TBL_PET + KarteText.SqlPetJoinOn;
                sqlstring = sqlstring + KarteText.SqlPetCondition;
                sqlstring = sqlstring + KarteText.SqlWherePetId + m_PetId.ToString() + KarteText.SqlPetOrderBy;
                using (SqlDataAdapter adapter = new SqlDataAdapter(sqlstring, ModuleGlobal.gCON_DB_MAIN))
                {
                    adapter.Fill(m_dtbl_pet);
                }
            }
            catch (Exception ex)
            {
                MessageBox.Show(KarteText.MsgPetDataError + ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
            }
        }

        /// <summary>
        /// Enables LastDo only when a consult date exists and the query returns at least one row.
        /// When no row comes back, Enabled is left as it was. Exceptions are swallowed.
        /// </summary>
        private void get_LastDoTreat()
        {
            if (string.IsNullOrEmpty(m_ConsultDate))
            {
                m_BtnLastDo.Enabled = false;
            }
            else
            {
                try
                {
                    // The table is disposed when the block ends. Only the copied text survives, in
                    // m_last_do_text.
                    using (DataTable dtbl = new DataTable())
                    {
                        using (SqlConnection conn = new SqlConnection(ModuleGlobal.gCON_DB_MAIN))
                        {
                            conn.Open();
                            SqlCommand cmd = conn.CreateCommand();
                            cmd.CommandText = KarteText.SqlLastDoSelect;
                            cmd.CommandText += KarteText.SqlFrom + ModuleGlobal.TBL_KARTE + KarteText.SqlKarteAlias;
                            cmd.CommandText += KarteText.SqlInnerJoin + ModuleGlobal.TBL_CONSULT_HISTORY + KarteText.SqlHistoryJoinOn;
                            cmd.CommandText += KarteText.SqlLastDoCondition;
                            // The pet id and consult date are appended into the query text,
                            // between the KarteText pieces.
                            cmd.CommandText += KarteText.SqlAndPetId + m_PetId.ToString() + KarteText.SqlAndConsultDate + m_ConsultDate + KarteText.SqlConsultDateClose;
                            cmd.CommandText += KarteText.SqlLastDoOrderBy;
                            dtbl.Load(cmd.ExecuteReader());
                        }
                        if (dtbl.Rows.Count > 0)
                        {
                            // Only the first row is used, so KarteText.SqlLastDoOrderBy decides
                            // which text is chosen.
                            m_last_do_text = Convert.ToString(dtbl.Rows[0][KarteText.ColLastDoText]);
                            m_BtnLastDo.Enabled = true;
                            // OnLastDoClick is attached only here, so the button gets no handler
                            // from this control when there is no consult date or no row.
                            m_BtnLastDo.Click += OnLastDoClick;
                        }
                    }
                }
                catch (Exception)
                {
                }
            }
        }

        /// <summary>
        /// Puts the last-do text into the target text box and records an undo snapshot first.
        /// </summary>
        private void OnLastDoClick(object sender, EventArgs e)
        {
            System.Windows.Forms.TextBox tbx = m_Tbx;
            if (tbx == null)
                return;

            bool replace = false;
            // If the box has text, a dialog asks whether to overwrite or insert, and cancelling
            // leaves everything unchanged. An empty box always gets an insert, which gives the
            // same text either way.
            if (!string.IsNullOrEmpty(tbx.Text))
            {
                DialogEkarteLastDo dlg = new DialogEkarteLastDo(DialogEkarteLastDo.DispMode.Treat);
                if (dlg.ShowDialog(this) == DialogResult.OK)
                {
                    replace = dlg.IsOverwrite;
                }
                else
                {
                    return;
                }
            }
            else
            {
                replace = false;
            }

            string last_do = m_last_do_text;
            // The insert position is the end of the selection, worked out the same way as in
            // OnMIDCATEClicked.
            int selst = tbx.SelectionStart + tbx.SelectionLength;
            int selft = ekarte_cale_class.get_font_size(tbx);
            m_text_backup = tbx.Text;
            m_backup_selst = selst;
            m_backup_font_size = selft;
            // Detached so that the change below keeps the snapshot just taken. It is re-attached
            // afterwards.
            tbx.TextChanged -= OnTboxTextChanged;
            tbx.Focus();
            if (!replace)
            {
                tbx.Text = tbx.Text.Insert(selst, last_do);
                tbx.SelectionStart = selst + last_do.Length;
                ekarte_cale_class.set_font_size(tbx, selft);
            }
            else
            {
                // Overwrite replaces all of the text. In this branch the caret and font size are
                // not set again.
                tbx.Text = last_do;
            }
            tbx.TextChanged += OnTboxTextChanged;
            // Undo is enabled because the snapshot can now restore the earlier text.
            m_BtnUndo.Enabled = true;
        }
    }
}
