namespace EvviZo {
    public partial class DialogSearchCondRegist {
        // Same as btn_freq1_Click for the second slot.
        private void btn_freq2_Click(object sender, global::System.EventArgs e) {
            this.btn_select = this.btn_freq2;
            this.DialogResult = global::System.Windows.Forms.DialogResult.OK;
        }

        // Shows the conditions that are about to be saved, one a line.
        private void DialogSearchCondRegist_Load(object sender, global::System.EventArgs e) {
            this.btn_select = null;
            this.lbl_cond.Text = m_cond_list == null ? "" : string.Join(global::System.Environment.NewLine, m_cond_list);
        }
    }
}
