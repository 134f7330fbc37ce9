namespace EvviZo {
    public partial class DialogInsPfWarn {
        private void DialogInsPfWarn_Load(object sender, global::System.EventArgs e) {
            pbx_icon.Image = System.Drawing.SystemIcons.Exclamation.ToBitmap();
        }
    }
}
