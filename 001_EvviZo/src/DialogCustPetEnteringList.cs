/*
 * Dialog form that keeps the customer DataTable passed to its constructor, plus an empty list of
 * object-array rows, for its Load and Shown handlers to use; the close button only closes the
 * form.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Windows.Forms;
using C1.Win.C1FlexGrid;

namespace EvviZo
{
    /// <summary>
    /// 来院社レコード削除ダイアログクラス
    /// </summary>
    public partial class DialogCustPetEnteringList : Form
    {
        /// <summary>
        /// コンストラクタ
        /// </summary>
        public DialogCustPetEnteringList(DataTable dt_cust)
        {
            Shown += DialogCustPetEnteringList_Shown;
            // Handlers are attached here, before the form is shown, so Load and Shown will fire on
            // the first display.
            Load += DialogCustPetEnteringList_Load;
            mdt_cust = null;
            g_liCust = new List<object[]>();
            InitializeComponent();
            // Stored after InitializeComponent, so the table is set before Load runs.
            mdt_cust = dt_cust;
        }

        /// <summary>
        /// 閉じるボタン押下
        /// </summary>
        private void btn_close_Click(object sender, EventArgs e)
        {
            Close();
        }
    }
}
