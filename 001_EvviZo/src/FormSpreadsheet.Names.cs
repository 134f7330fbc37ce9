namespace EvviZo;

/// <summary>
/// The other pieces of this class name the fields of FormSpreadsheet.cs by their short
/// names, in declaration order from StylePanelBack (raa) to builder (rdd); these properties join the two.
/// </summary>
public partial class FormSpreadsheet
{
	private static string raa { get { return StylePanelBack; } }
	private static string rab { get { return StyleMonthBorder; } }
	private static string rac { get { return StyleMonthBorderFooter; } }
	private static string rad { get { return StyleTotalHeader1; } }
	private static string rae { get { return StyleTotalHeader2; } }
	private static string raf { get { return StyleType; } }
	private static string rag { get { return StyleInfo; } }
	private System.Drawing.Color rah { get { return color1; } }
	private System.Drawing.Color rai { get { return color2; } }
	private System.Drawing.Color raj { get { return color3; } }
	private System.Drawing.Color rak { get { return color4; } }
	private int ral { get { return fixedValue1; } }
	private int ram { get { return fixedValue2; } }
	private static string ran { get { return StyleHeader; } }
	private static string rao { get { return StyleFooter; } }
	private static string rap { get { return CaptionBeginMonth; } }
	private static string raq { get { return CaptionEndMonth; } }
	private System.Drawing.Color rar { get { return color5; } }
	private static string ras { get { return fixedText; } }
	private FormCalendar rat { get { return _frm_calendar; } set { _frm_calendar = value; } }
	private System.Windows.Forms.Button rau { get { return button1; } set { button1 = value; } }
	private System.Windows.Forms.Button rav { get { return button2; } set { button2 = value; } }
	private System.Windows.Forms.Button raw { get { return button3; } set { button3 = value; } }
	private System.Windows.Forms.Button rax { get { return button4; } set { button4 = value; } }
	private bool ray { get { return flag1; } set { flag1 = value; } }
	private bool raz { get { return flag2; } set { flag2 = value; } }
	private bool rba { get { return flag3; } set { flag3 = value; } }
	private bool rbb { get { return flag4; } set { flag4 = value; } }
	private FormSpreadsheet.FormHidingEventHandler rbc { get { return FormHidingEvent; } set { FormHidingEvent = value; } }
	private System.Data.DataTable rbd { get { return table1; } set { table1 = value; } }
	private string rbe { get { return text1; } set { text1 = value; } }
	private bool rbf { get { return flag5; } set { flag5 = value; } }
	private string rbg { get { return text2; } set { text2 = value; } }
	private bool rbh { get { return flag6; } set { flag6 = value; } }
	private bool rbi { get { return flag7; } set { flag7 = value; } }
	private bool rbj { get { return flag8; } set { flag8 = value; } }
	private bool rbk { get { return flag9; } set { flag9 = value; } }
	private System.Data.DataTable rbl { get { return table2; } set { table2 = value; } }
	private string rbm { get { return text3; } set { text3 = value; } }
	private System.Windows.Forms.ToolTip rbn { get { return toolTip; } set { toolTip = value; } }
	private System.Windows.Forms.Timer rbo { get { return timer; } set { timer = value; } }
	private System.Data.DataTable rbp { get { return table3; } set { table3 = value; } }
	private System.Data.DataTable rbq { get { return table4; } set { table4 = value; } }
	private System.Collections.Generic.List<System.Data.DataTable> rbr { get { return tableList1; } set { tableList1 = value; } }
	private int rbs { get { return sizeLimit; } }
	private System.Data.DataTable rbt { get { return table5; } set { table5 = value; } }
	private System.Data.DataTable rbu { get { return table6; } set { table6 = value; } }
	private int rbv { get { return count1; } set { count1 = value; } }
	private int rbw { get { return count2; } set { count2 = value; } }
	private System.Data.DataTable rbx { get { return table7; } set { table7 = value; } }
	private string[] rby { get { return names1; } set { names1 = value; } }
	private DropDownItems rbz { get { return _frm_item; } set { _frm_item = value; } }
	private System.Data.DataTable rca { get { return table8; } set { table8 = value; } }
	private string[] rcb { get { return names2; } set { names2 = value; } }
	private string rcc { get { return text4; } set { text4 = value; } }
	private bool rcd { get { return flag10; } set { flag10 = value; } }
	private int rce { get { return count3; } set { count3 = value; } }
	private static int rcf { get { return itemLimit1; } }
	private System.Collections.Generic.List<System.Data.DataTable> rcg { get { return tableList2; } set { tableList2 = value; } }
	private System.Data.DataTable rch { get { return table9; } set { table9 = value; } }
	private System.Data.DataTable rci { get { return table10; } set { table10 = value; } }
	private System.Data.DataTable rcj { get { return table11; } set { table11 = value; } }
	private static int rck { get { return itemLimit2; } }
	private FormSpreadsheet.GraphType rcl { get { return graphType; } set { graphType = value; } }
	private FormSpreadsheet.DispDataType rcm { get { return dispDataType; } set { dispDataType = value; } }
	private FormSpreadsheet.DispSalesType rcn { get { return dispSalesType; } set { dispSalesType = value; } }
	private FormSpreadsheet.DispPayInsType rco { get { return dispPayInsType; } set { dispPayInsType = value; } }
	private decimal rcp { get { return amount; } set { amount = value; } }
	private System.Drawing.Color[] rcq { get { return colors1; } set { colors1 = value; } }
	private System.Drawing.Color[] rcr { get { return colors2; } set { colors2 = value; } }
	private System.Data.DataTable rcs { get { return table12; } set { table12 = value; } }
	private System.Data.DataTable rct { get { return table13; } set { table13 = value; } }
	private System.Data.DataTable rcu { get { return table14; } set { table14 = value; } }
	private System.Data.DataTable rcv { get { return table15; } set { table15 = value; } }
	private System.Data.DataTable rcw { get { return table16; } set { table16 = value; } }
	private System.Data.DataTable rcx { get { return table17; } set { table17 = value; } }
	private DialogPrintSettingSpreadSheet rcy { get { return _frm_prtsetting; } set { _frm_prtsetting = value; } }
	private w.SpecSheetSetting rcz { get { return printWork; } set { printWork = value; } }
	private System.Data.DataTable rda { get { return table18; } set { table18 = value; } }
	private System.Data.DataTable rdb { get { return table19; } set { table19 = value; } }
	private static string rdc { get { return OutputStartFormat; } }
	private System.Text.StringBuilder rdd { get { return builder; } set { builder = value; } }
	// The error log of the exports (wi adds a line, xcv writes what was gathered to the program's log).
	private void wi(string text)
	{
		if (builder == null)
		{
			builder = new System.Text.StringBuilder();
		}
		builder.Append(text);
	}

	private void xcv()
	{
		if (builder != null)
		{
			global::w.EtcFunction.LogError(builder.ToString());
			builder = null;
		}
	}
}
