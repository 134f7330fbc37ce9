using System.Runtime.CompilerServices;
using System.Windows.Forms;
namespace EvviZo
{
	partial class DialogPck7Closing
	{
		[AccessedThroughProperty("Panel1")]
		private Panel _Panel1;
		[AccessedThroughProperty("btn_cancel")]
		private Button _btn_cancel;
		[AccessedThroughProperty("btn_ok")]
		private Button _btn_ok;
		[AccessedThroughProperty("btn_close")]
		private Button _btn_close;
		[AccessedThroughProperty("pbx_icon")]
		private PictureBox _pbx_icon;
		[AccessedThroughProperty("lbl_msg1")]
		private Label _lbl_msg1;
		[AccessedThroughProperty("btn_move_speclist")]
		private Button _btn_move_speclist;
		[AccessedThroughProperty("lbl_spec_count")]
		private Label _lbl_spec_count;
		[AccessedThroughProperty("lbl_msg2")]
		private Label _lbl_msg2;
		[AccessedThroughProperty("Label1")]
		private Label _Label1;
		[AccessedThroughProperty("Label2")]
		private Label _Label2;
		[AccessedThroughProperty("Label3")]
		private Label _Label3;
		[AccessedThroughProperty("Label4")]
		private Label _Label4;
		[AccessedThroughProperty("lbl_spec_count_hosp")]
		private Label _lbl_spec_count_hosp;
		[AccessedThroughProperty("lbl_spec_count_visitor")]
		private Label _lbl_spec_count_visitor;
		[AccessedThroughProperty("pnl_pend_spec")]
		private Panel _pnl_pend_spec;
		[AccessedThroughProperty("pnl_dupe")]
		private PanelEx _pnl_dupe;
		[AccessedThroughProperty("btn_output_dupe")]
		private Button _btn_output_dupe;
		[AccessedThroughProperty("lbl_dupe_msg")]
		private Label _lbl_dupe_msg;
		[AccessedThroughProperty("lbl_dupe_cap")]
		private Label _lbl_dupe_cap;
	}
}
