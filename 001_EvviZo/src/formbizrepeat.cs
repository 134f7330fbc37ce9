namespace EvviZo
{
    public partial class FormBizRepeat
    {
        public FormBizRepeat()
        {
            // Subscribing before InitializeComponent means the Load handler is attached before any
            // designer-created controls exist.
            Load += new System.EventHandler(FormBizRepeat_Load);
            InitializeComponent();
        }

        private void FormBizRepeat_Load(object sender, System.EventArgs e)
        {
        }

        //[戻る]ボタン
            private void MDIChildUtilButton_Click(object sender, System.EventArgs e)
            {
                // Back button only reactivates the existing sales child form; this form stays
                // open.
                global::a.ab.Forms.MDIParentStart.childFormSales.Activate();
            }
    }
}
