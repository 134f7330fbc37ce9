/*
 * Keeps a pet id and a DataRow given to its constructor, moves focus to btn_dummy once shown, and
 * returns Cancel from its cancel button.
 */
namespace EvviZo
{
    using System;
    using System.Windows.Forms;
    using System.Data;

    public partial class DialogEkarteBasicInfo : System.Windows.Forms.Form
    {
        private int mycurPetNumId;
        private DataRow mycurDataRow;

        public DialogEkarteBasicInfo(int pet_id, DataRow row)
            : base()
        {
            Load += new EventHandler(this.DialogEkarteBasicInfo_Load);
            Shown += new EventHandler(this.DialogEkarteBasicInfo_Shown);
            // -1 and null hold until InitializeComponent finishes; then the constructor arguments
            // replace them.
            mycurPetNumId = -1;
            mycurDataRow = null;

            //この呼び出しは、Windows フォーム デザイナで必要です。
            InitializeComponent();

            //InitializeComponent 呼び出しの後で初期化を追加します。

            mycurPetNumId = pet_id;
            mycurDataRow = row;
        }

        private void DialogEkarteBasicInfo_Shown(object sender, EventArgs e)
        {
            btn_dummy.Focus();
        }

        private void btn_cancel_Click(object sender, EventArgs e)
        {
            // On a form opened with ShowDialog, setting DialogResult closes it and hands Cancel
            // back.
            this.DialogResult = System.Windows.Forms.DialogResult.Cancel;
        }
    }
}
