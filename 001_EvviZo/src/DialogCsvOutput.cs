/*
 * Option dialog whose constructor overload fixes the mode: file name only, file name with a
 * display date, display date plus customer number, a subcategory flag, or a category flag. Each
 * overload resets every field, runs InitializeComponent, and then stores its own arguments, so the
 * mode is set before Load and Shown fire. is_assign_range and is_executed are open to other code,
 * and SetSpecialMode raises one more flag from outside.
 */
using System;
using System.Drawing;
using System.Windows.Forms;

namespace EvviZo
{
    public partial class DialogCsvOutput
    {
        /// <summary>
        /// File name that every overload stores.
        /// </summary>
        private string _filename;
        private bool _is_dispdate;
        private string _dispdate;
        private string _customer_no;
        public bool is_assign_range;
        private bool _is_by_subcategory;
        internal bool is_executed;
        private bool _is_by_category;
        /// <summary>
        /// Set only by SetSpecialMode; every constructor resets it to false, so SetSpecialMode
        /// takes effect only when called after construction.
        /// </summary>
        private bool _is_special_mode;
        private string _enter_text;

        internal void SetSpecialMode()
        {
            _is_special_mode = true;
        }

        /// <summary>
        /// Plain mode: no display date, and the height is set to 180 pixels while the designer
        /// width is kept.
        /// </summary>
        public DialogCsvOutput(string filename)
        {
            Load += DialogCsvOutput_Load;
            Shown += DialogCsvOutput_Shown;
            _is_dispdate = false;
            _dispdate = "";
            _customer_no = "";
            is_assign_range = false;
            _is_by_subcategory = false;
            is_executed = false;
            _is_by_category = false;
            _is_special_mode = false;
            _enter_text = "";
            InitializeComponent();
            _filename = filename;
            _is_dispdate = false;
            this.Size = new Size(this.Width, 180);
        }

        /// <summary>
        /// Display-date mode: _is_dispdate becomes true and the given date is kept, the customer
        /// number stays empty, and the designer height is unchanged.
        /// </summary>
        public DialogCsvOutput(string filename, string dispdate)
        {
            Load += DialogCsvOutput_Load;
            Shown += DialogCsvOutput_Shown;
            _is_dispdate = false;
            _dispdate = "";
            _customer_no = "";
            is_assign_range = false;
            _is_by_subcategory = false;
            is_executed = false;
            _is_by_category = false;
            _is_special_mode = false;
            _enter_text = "";
            InitializeComponent();
            _filename = filename;
            _is_dispdate = true;
            _dispdate = dispdate;
        }

        /// <summary>
        /// Same as the display-date overload plus a customer number; arguments (f, d, c) leave
        /// _is_dispdate true, _dispdate as d and _customer_no as c.
        /// </summary>
        public DialogCsvOutput(string filename, string dispdate, string customer_no)
        {
            Load += DialogCsvOutput_Load;
            Shown += DialogCsvOutput_Shown;
            _is_dispdate = false;
            _dispdate = "";
            _customer_no = "";
            is_assign_range = false;
            _is_by_subcategory = false;
            is_executed = false;
            _is_by_category = false;
            _is_special_mode = false;
            _enter_text = "";
            InitializeComponent();
            _filename = filename;
            _is_dispdate = true;
            _dispdate = dispdate;
            _customer_no = customer_no;
        }

        /// <summary>
        /// Subcategory mode: only _is_by_subcategory takes the argument, and the display date stays
        /// off.
        /// </summary>
        public DialogCsvOutput(string filename, bool is_by_subcategory)
        {
            Load += DialogCsvOutput_Load;
            Shown += DialogCsvOutput_Shown;
            _is_dispdate = false;
            _dispdate = "";
            _customer_no = "";
            is_assign_range = false;
            _is_by_subcategory = false;
            is_executed = false;
            _is_by_category = false;
            _is_special_mode = false;
            _enter_text = "";
            InitializeComponent();
            _filename = filename;
            _is_dispdate = false;
            _is_by_subcategory = is_by_subcategory;
        }

        /// <summary>
        /// The third parameter is never read; it gives this overload a signature distinct from the
        /// (string, bool) one, so that category mode can be chosen. The height becomes 240.
        /// </summary>
        public DialogCsvOutput(string filename, bool is_by_category, string dummy)
        {
            Load += DialogCsvOutput_Load;
            Shown += DialogCsvOutput_Shown;
            _is_dispdate = false;
            _dispdate = "";
            _customer_no = "";
            is_assign_range = false;
            _is_by_subcategory = false;
            is_executed = false;
            _is_by_category = false;
            _is_special_mode = false;
            _enter_text = "";
            InitializeComponent();
            _filename = filename;
            _is_dispdate = false;
            _is_by_subcategory = false;
            _is_by_category = is_by_category;
            this.Height = 240;
        }

        private void btn_cancel_Click(object sender, EventArgs e)
        {
            // Close also ends a form shown modelessly, where setting DialogResult alone does not
            // close it.
            DialogResult = DialogResult.Cancel;
            Close();
        }
    }
}
