/*
 * Runs the schema dialog's screen and canvas. Initialize_Dialog sets the pen, loads the user's
 * schema rows and builds the thumbnails. The Shown handler opens the drawing page straight away
 * for a saved schema. On that page a left press starts __DrawingShape, each drag moves or extends
 * it, and release files it into __Shapes. The context menu, the Delete key and undo reorder or
 * remove objects in that list, and each change ends in Redraw_Schema. Get_Schema_ImageBytes
 * captures the canvas as PNG bytes.
 */
using Microsoft.VisualBasic;
using C1.Win.C1Command;
using Microsoft.VisualBasic.CompilerServices;
using C1.Win.C1FlexGrid;
using Newtone.ImageKit;
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Drawing;
using System.IO;
using System.Runtime.CompilerServices;
using System.Text;
using System.Windows.Forms;
using System.ComponentModel;
using System.Diagnostics;

namespace EvviZo
{
	public partial class DialogEkarteSchemaAddEdit
	{
		/// <summary>
		/// Lays out every control and sets AllowDrop on the canvas so the drag-drop handler can
		/// receive terms. Of the handlers below, only the menu's text setting item is hooked up
		/// here, to btn_textedit_Click.
		/// </summary>
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.Panel2 = new Panel();
			this.btn_p1_cancel = new Button();
			this.btn_p1_next = new Button();
			this.btn_p1_user_img_add = new Button();
			this.lbl_p1_thumbnail_title = new Label();
			this.pnl_p1_thumbnail = new Panel();
			this.Label1 = new Label();
			this.btn_p1_category_all = new Button();
			this.btn_p1_category_dog = new Button();
			this.btn_p1_category_cat = new Button();
			this.btn_p1_category_eyetooth = new Button();
			this.btn_p1_category_other = new Button();
			this.btn_p1_category_user = new Button();
			this.Panel1 = new Panel();
			this.Label4 = new Label();
			this.TabControl1 = new TabControl();
			this.TabPage1 = new TabPage();
			this.TabPage2 = new TabPage();
			this.Panel4 = new Panel();
			this.pnl_annotation = new Panel();
			this.pnl_annotatoin_buttons = new Panel();
			this.btn_anno_text = new Button();
			this.btn_anno_ellipse = new Button();
			this.btn_anno_arrow = new Button();
			this.btn_anno_free = new Button();
			this.btn_anno_select = new Button();
			this.btn_anno_line = new Button();
			this.btn_anno_rect = new Button();
			this.btn_undo_annotation = new Button();
			this.pnl_textmenu = new Panel();
			this.btn_textedit = new Button();
			this.nud_fontsize = new NumericUpDown();
			this.Panel3 = new Panel();
			this.rbtn_fontsize_l = new RadioButton();
			this.rbtn_fontsize_m = new RadioButton();
			this.rbtn_fontsize_s = new RadioButton();
			this.cbbx_fontname = new ComboBox();
			this.cbbx_fontsize = new ComboBox();
			this.pnl_linemenu = new Panel();
			this.pnl_arrowangle = new Panel();
			this.pbx_obtuse = new PictureBox();
			this.pbx_normal = new PictureBox();
			this.pbx_acute = new PictureBox();
			this.pnl_linewidth = new Panel();
			this.pnl_linewidth12 = new Panel();
			this.Label18 = new Label();
			this.pnl_linewidth3 = new Panel();
			this.Label16 = new Label();
			this.pnl_linewidth7 = new Panel();
			this.Label17 = new Label();
			this.pnl_linewidth20 = new Panel();
			this.Label19 = new Label();
			this.Panel15 = new Panel();
			this.pnl_linecolor = new Panel();
			this.Label11 = new Label();
			this.pbx_linecolor = new PictureBox();
			this.Label20 = new Label();
			this.pbx_palette_white = new PictureBox();
			this.pbx_palette_green = new PictureBox();
			this.pbx_palette_yellow = new PictureBox();
			this.pbx_palette_black = new PictureBox();
			this.pbx_palette_blue = new PictureBox();
			this.pbx_palette_red = new PictureBox();
			this.pnl_anntatoin_switch = new Panel();
			this.rbtn_anno_off = new RadioButton();
			this.rbtn_anno_on = new RadioButton();
			this.Panel5 = new Panel();
			this.btn_p2_cancel = new Button();
			this.btn_p2_add = new Button();
			this.Button11 = new Button();
			this.btn_dummy = new Button();
			this.btn_p2_edit = new Button();
			this.gbx_DEBUG = new GroupBox();
			this.Button2 = new Button();
			this.ImageKit1 = new Newtone.ImageKit.Win.ImageKit();
			this.ContextMenuStrip1 = new ContextMenuStrip(this.components);
			this.context_item_movefront = new ToolStripMenuItem();
			this.context_item_moveforwardone = new ToolStripMenuItem();
			this.context_item_movebackone = new ToolStripMenuItem();
			this.context_item_moveback = new ToolStripMenuItem();
			this.context_item_delete = new ToolStripMenuItem();
			this.context_item_textsetting = new ToolStripMenuItem();
			this.VScrollBar1 = new VScrollBar();
			this.Button1 = new Button();
			this.lbl_p1_msg_none_user = new Label();
			this.pnl_med_term = new Panel();
			this.c1fg_med_term = new C1.Win.C1FlexGrid.C1FlexGrid();
			this.GroupBox1 = new GroupBox();
			this.rbtn_med_record = new RadioButton();
			this.rbtn_diagnosis = new RadioButton();
			this.rbtn_symptom = new RadioButton();
			this.rbtn_chf_comp = new RadioButton();
			this.cbbx_med_term_category = new ComboBox();
			this.Label3 = new Label();
			this.Button3 = new Button();
			this.gbx_DEBUG_99 = new GroupBox();
			this.Label2 = new Label();
			this.Button4 = new Button();
			this.gbx_p1_user_img_add = new GroupBox();
			this.Label6 = new Label();
			this.Label7 = new Label();
			this.lbl_p1_user_img_count = new Label();
			this.__pnl_textedit = new Panel();
			this.__pbx_annotation_color = new PictureBox();
			this.Panel2.SuspendLayout();
			this.pnl_p1_thumbnail.SuspendLayout();
			this.Panel1.SuspendLayout();
			this.TabControl1.SuspendLayout();
			this.TabPage1.SuspendLayout();
			this.TabPage2.SuspendLayout();
			this.Panel4.SuspendLayout();
			this.pnl_annotation.SuspendLayout();
			this.pnl_annotatoin_buttons.SuspendLayout();
			this.pnl_textmenu.SuspendLayout();
			this.Panel3.SuspendLayout();
			this.pnl_linemenu.SuspendLayout();
			this.pnl_arrowangle.SuspendLayout();
			this.pnl_linewidth.SuspendLayout();
			this.pnl_linewidth12.SuspendLayout();
			this.pnl_linewidth3.SuspendLayout();
			this.pnl_linewidth7.SuspendLayout();
			this.pnl_linewidth20.SuspendLayout();
			this.Panel15.SuspendLayout();
			this.pnl_linecolor.SuspendLayout();
			this.pnl_anntatoin_switch.SuspendLayout();
			this.Panel5.SuspendLayout();
			this.gbx_DEBUG.SuspendLayout();
			this.pnl_med_term.SuspendLayout();
			this.GroupBox1.SuspendLayout();
			this.gbx_DEBUG_99.SuspendLayout();
			this.gbx_p1_user_img_add.SuspendLayout();
			this.__pnl_textedit.SuspendLayout();
			this.SuspendLayout();
			//
			// Panel2
			//
			this.Panel2.Location = new System.Drawing.Point(12, 12);
			this.Panel2.Name = "Panel2";
			this.Panel2.Size = new System.Drawing.Size(200, 120);
			//
			// btn_p1_cancel
			//
			this.btn_p1_cancel.Location = new System.Drawing.Point(218, 12);
			this.btn_p1_cancel.Name = "btn_p1_cancel";
			this.btn_p1_cancel.Size = new System.Drawing.Size(88, 28);
			this.btn_p1_cancel.TabIndex = 1;
			this.btn_p1_cancel.UseVisualStyleBackColor = true;
			//
			// btn_p1_next
			//
			this.btn_p1_next.Location = new System.Drawing.Point(312, 12);
			this.btn_p1_next.Name = "btn_p1_next";
			this.btn_p1_next.Size = new System.Drawing.Size(88, 28);
			this.btn_p1_next.TabIndex = 2;
			this.btn_p1_next.UseVisualStyleBackColor = true;
			//
			// btn_p1_user_img_add
			//
			this.btn_p1_user_img_add.Location = new System.Drawing.Point(6, 18);
			this.btn_p1_user_img_add.Name = "btn_p1_user_img_add";
			this.btn_p1_user_img_add.Size = new System.Drawing.Size(88, 28);
			this.btn_p1_user_img_add.TabIndex = 3;
			this.btn_p1_user_img_add.UseVisualStyleBackColor = true;
			//
			// lbl_p1_thumbnail_title
			//
			this.lbl_p1_thumbnail_title.Location = new System.Drawing.Point(6, 18);
			this.lbl_p1_thumbnail_title.Name = "lbl_p1_thumbnail_title";
			this.lbl_p1_thumbnail_title.Size = new System.Drawing.Size(100, 20);
			//
			// pnl_p1_thumbnail
			//
			this.pnl_p1_thumbnail.Location = new System.Drawing.Point(406, 12);
			this.pnl_p1_thumbnail.Name = "pnl_p1_thumbnail";
			this.pnl_p1_thumbnail.Size = new System.Drawing.Size(372, 44);
			//
			// Label1
			//
			this.Label1.Location = new System.Drawing.Point(12, 138);
			this.Label1.Name = "Label1";
			this.Label1.Size = new System.Drawing.Size(100, 20);
			//
			// btn_p1_category_all
			//
			this.btn_p1_category_all.Location = new System.Drawing.Point(118, 138);
			this.btn_p1_category_all.Name = "btn_p1_category_all";
			this.btn_p1_category_all.Size = new System.Drawing.Size(88, 28);
			this.btn_p1_category_all.TabIndex = 7;
			this.btn_p1_category_all.UseVisualStyleBackColor = true;
			//
			// btn_p1_category_dog
			//
			this.btn_p1_category_dog.Location = new System.Drawing.Point(212, 138);
			this.btn_p1_category_dog.Name = "btn_p1_category_dog";
			this.btn_p1_category_dog.Size = new System.Drawing.Size(88, 28);
			this.btn_p1_category_dog.TabIndex = 8;
			this.btn_p1_category_dog.UseVisualStyleBackColor = true;
			//
			// btn_p1_category_cat
			//
			this.btn_p1_category_cat.Location = new System.Drawing.Point(306, 138);
			this.btn_p1_category_cat.Name = "btn_p1_category_cat";
			this.btn_p1_category_cat.Size = new System.Drawing.Size(88, 28);
			this.btn_p1_category_cat.TabIndex = 9;
			this.btn_p1_category_cat.UseVisualStyleBackColor = true;
			//
			// btn_p1_category_eyetooth
			//
			this.btn_p1_category_eyetooth.Location = new System.Drawing.Point(400, 138);
			this.btn_p1_category_eyetooth.Name = "btn_p1_category_eyetooth";
			this.btn_p1_category_eyetooth.Size = new System.Drawing.Size(88, 28);
			this.btn_p1_category_eyetooth.TabIndex = 10;
			this.btn_p1_category_eyetooth.UseVisualStyleBackColor = true;
			//
			// btn_p1_category_other
			//
			this.btn_p1_category_other.Location = new System.Drawing.Point(494, 138);
			this.btn_p1_category_other.Name = "btn_p1_category_other";
			this.btn_p1_category_other.Size = new System.Drawing.Size(88, 28);
			this.btn_p1_category_other.TabIndex = 11;
			this.btn_p1_category_other.UseVisualStyleBackColor = true;
			//
			// btn_p1_category_user
			//
			this.btn_p1_category_user.Location = new System.Drawing.Point(588, 138);
			this.btn_p1_category_user.Name = "btn_p1_category_user";
			this.btn_p1_category_user.Size = new System.Drawing.Size(88, 28);
			this.btn_p1_category_user.TabIndex = 12;
			this.btn_p1_category_user.UseVisualStyleBackColor = true;
			//
			// Panel1
			//
			this.Panel1.Location = new System.Drawing.Point(12, 172);
			this.Panel1.Name = "Panel1";
			this.Panel1.Size = new System.Drawing.Size(200, 120);
			//
			// Label4
			//
			this.Label4.Location = new System.Drawing.Point(218, 172);
			this.Label4.Name = "Label4";
			this.Label4.Size = new System.Drawing.Size(100, 20);
			//
			// TabControl1
			//
			this.TabControl1.Location = new System.Drawing.Point(12, 298);
			this.TabControl1.Name = "TabControl1";
			this.TabControl1.Size = new System.Drawing.Size(780, 300);
			this.TabControl1.TabIndex = 15;
			//
			// TabPage1
			//
			this.TabPage1.Name = "TabPage1";
			//
			// TabPage2
			//
			this.TabPage2.Name = "TabPage2";
			//
			// Panel4
			//
			this.Panel4.Location = new System.Drawing.Point(12, 604);
			this.Panel4.Name = "Panel4";
			this.Panel4.Size = new System.Drawing.Size(200, 120);
			//
			// pnl_annotation
			//
			this.pnl_annotation.Location = new System.Drawing.Point(218, 604);
			this.pnl_annotation.Name = "pnl_annotation";
			this.pnl_annotation.Size = new System.Drawing.Size(200, 120);
			//
			// pnl_annotatoin_buttons
			//
			this.pnl_annotatoin_buttons.Location = new System.Drawing.Point(424, 604);
			this.pnl_annotatoin_buttons.Name = "pnl_annotatoin_buttons";
			this.pnl_annotatoin_buttons.Size = new System.Drawing.Size(200, 120);
			//
			// btn_anno_text
			//
			this.btn_anno_text.Location = new System.Drawing.Point(630, 604);
			this.btn_anno_text.Name = "btn_anno_text";
			this.btn_anno_text.Size = new System.Drawing.Size(88, 28);
			this.btn_anno_text.TabIndex = 21;
			this.btn_anno_text.UseVisualStyleBackColor = true;
			//
			// btn_anno_ellipse
			//
			this.btn_anno_ellipse.Location = new System.Drawing.Point(12, 730);
			this.btn_anno_ellipse.Name = "btn_anno_ellipse";
			this.btn_anno_ellipse.Size = new System.Drawing.Size(88, 28);
			this.btn_anno_ellipse.TabIndex = 22;
			this.btn_anno_ellipse.UseVisualStyleBackColor = true;
			//
			// btn_anno_arrow
			//
			this.btn_anno_arrow.Location = new System.Drawing.Point(106, 730);
			this.btn_anno_arrow.Name = "btn_anno_arrow";
			this.btn_anno_arrow.Size = new System.Drawing.Size(88, 28);
			this.btn_anno_arrow.TabIndex = 23;
			this.btn_anno_arrow.UseVisualStyleBackColor = true;
			//
			// btn_anno_free
			//
			this.btn_anno_free.Location = new System.Drawing.Point(200, 730);
			this.btn_anno_free.Name = "btn_anno_free";
			this.btn_anno_free.Size = new System.Drawing.Size(88, 28);
			this.btn_anno_free.TabIndex = 24;
			this.btn_anno_free.UseVisualStyleBackColor = true;
			//
			// btn_anno_select
			//
			this.btn_anno_select.Location = new System.Drawing.Point(294, 730);
			this.btn_anno_select.Name = "btn_anno_select";
			this.btn_anno_select.Size = new System.Drawing.Size(88, 28);
			this.btn_anno_select.TabIndex = 25;
			this.btn_anno_select.UseVisualStyleBackColor = true;
			//
			// btn_anno_line
			//
			this.btn_anno_line.Location = new System.Drawing.Point(388, 730);
			this.btn_anno_line.Name = "btn_anno_line";
			this.btn_anno_line.Size = new System.Drawing.Size(88, 28);
			this.btn_anno_line.TabIndex = 26;
			this.btn_anno_line.UseVisualStyleBackColor = true;
			//
			// btn_anno_rect
			//
			this.btn_anno_rect.Location = new System.Drawing.Point(482, 730);
			this.btn_anno_rect.Name = "btn_anno_rect";
			this.btn_anno_rect.Size = new System.Drawing.Size(88, 28);
			this.btn_anno_rect.TabIndex = 27;
			this.btn_anno_rect.UseVisualStyleBackColor = true;
			//
			// btn_undo_annotation
			//
			this.btn_undo_annotation.Location = new System.Drawing.Point(576, 730);
			this.btn_undo_annotation.Name = "btn_undo_annotation";
			this.btn_undo_annotation.Size = new System.Drawing.Size(88, 28);
			this.btn_undo_annotation.TabIndex = 28;
			this.btn_undo_annotation.UseVisualStyleBackColor = true;
			//
			// pnl_textmenu
			//
			this.pnl_textmenu.Location = new System.Drawing.Point(12, 764);
			this.pnl_textmenu.Name = "pnl_textmenu";
			this.pnl_textmenu.Size = new System.Drawing.Size(200, 120);
			//
			// btn_textedit
			//
			this.btn_textedit.Location = new System.Drawing.Point(218, 764);
			this.btn_textedit.Name = "btn_textedit";
			this.btn_textedit.Size = new System.Drawing.Size(88, 28);
			this.btn_textedit.TabIndex = 30;
			this.btn_textedit.UseVisualStyleBackColor = true;
			//
			// nud_fontsize
			//
			this.nud_fontsize.Location = new System.Drawing.Point(312, 764);
			this.nud_fontsize.Name = "nud_fontsize";
			this.nud_fontsize.Size = new System.Drawing.Size(80, 23);
			this.nud_fontsize.TabIndex = 31;
			//
			// Panel3
			//
			this.Panel3.Location = new System.Drawing.Point(398, 764);
			this.Panel3.Name = "Panel3";
			this.Panel3.Size = new System.Drawing.Size(200, 120);
			//
			// rbtn_fontsize_l
			//
			this.rbtn_fontsize_l.Location = new System.Drawing.Point(604, 764);
			this.rbtn_fontsize_l.Name = "rbtn_fontsize_l";
			this.rbtn_fontsize_l.Size = new System.Drawing.Size(120, 20);
			this.rbtn_fontsize_l.TabIndex = 33;
			this.rbtn_fontsize_l.UseVisualStyleBackColor = true;
			//
			// rbtn_fontsize_m
			//
			this.rbtn_fontsize_m.Location = new System.Drawing.Point(12, 890);
			this.rbtn_fontsize_m.Name = "rbtn_fontsize_m";
			this.rbtn_fontsize_m.Size = new System.Drawing.Size(120, 20);
			this.rbtn_fontsize_m.TabIndex = 34;
			this.rbtn_fontsize_m.UseVisualStyleBackColor = true;
			//
			// rbtn_fontsize_s
			//
			this.rbtn_fontsize_s.Location = new System.Drawing.Point(138, 890);
			this.rbtn_fontsize_s.Name = "rbtn_fontsize_s";
			this.rbtn_fontsize_s.Size = new System.Drawing.Size(120, 20);
			this.rbtn_fontsize_s.TabIndex = 35;
			this.rbtn_fontsize_s.UseVisualStyleBackColor = true;
			//
			// cbbx_fontname
			//
			this.cbbx_fontname.Location = new System.Drawing.Point(264, 890);
			this.cbbx_fontname.Name = "cbbx_fontname";
			this.cbbx_fontname.Size = new System.Drawing.Size(160, 23);
			this.cbbx_fontname.TabIndex = 36;
			//
			// cbbx_fontsize
			//
			this.cbbx_fontsize.Location = new System.Drawing.Point(430, 890);
			this.cbbx_fontsize.Name = "cbbx_fontsize";
			this.cbbx_fontsize.Size = new System.Drawing.Size(160, 23);
			this.cbbx_fontsize.TabIndex = 37;
			//
			// pnl_linemenu
			//
			this.pnl_linemenu.Location = new System.Drawing.Point(596, 890);
			this.pnl_linemenu.Name = "pnl_linemenu";
			this.pnl_linemenu.Size = new System.Drawing.Size(200, 120);
			//
			// pnl_arrowangle
			//
			this.pnl_arrowangle.Location = new System.Drawing.Point(12, 1016);
			this.pnl_arrowangle.Name = "pnl_arrowangle";
			this.pnl_arrowangle.Size = new System.Drawing.Size(200, 120);
			//
			// pbx_obtuse
			//
			this.pbx_obtuse.Location = new System.Drawing.Point(218, 1016);
			this.pbx_obtuse.Name = "pbx_obtuse";
			this.pbx_obtuse.Size = new System.Drawing.Size(100, 100);
			this.pbx_obtuse.TabStop = false;
			//
			// pbx_normal
			//
			this.pbx_normal.Location = new System.Drawing.Point(324, 1016);
			this.pbx_normal.Name = "pbx_normal";
			this.pbx_normal.Size = new System.Drawing.Size(100, 100);
			this.pbx_normal.TabStop = false;
			//
			// pbx_acute
			//
			this.pbx_acute.Location = new System.Drawing.Point(430, 1016);
			this.pbx_acute.Name = "pbx_acute";
			this.pbx_acute.Size = new System.Drawing.Size(100, 100);
			this.pbx_acute.TabStop = false;
			//
			// pnl_linewidth
			//
			this.pnl_linewidth.Location = new System.Drawing.Point(536, 1016);
			this.pnl_linewidth.Name = "pnl_linewidth";
			this.pnl_linewidth.Size = new System.Drawing.Size(200, 120);
			//
			// pnl_linewidth12
			//
			this.pnl_linewidth12.Location = new System.Drawing.Point(12, 1142);
			this.pnl_linewidth12.Name = "pnl_linewidth12";
			this.pnl_linewidth12.Size = new System.Drawing.Size(200, 120);
			//
			// Label18
			//
			this.Label18.Location = new System.Drawing.Point(218, 1142);
			this.Label18.Name = "Label18";
			this.Label18.Size = new System.Drawing.Size(100, 20);
			//
			// pnl_linewidth3
			//
			this.pnl_linewidth3.Location = new System.Drawing.Point(324, 1142);
			this.pnl_linewidth3.Name = "pnl_linewidth3";
			this.pnl_linewidth3.Size = new System.Drawing.Size(200, 120);
			//
			// Label16
			//
			this.Label16.Location = new System.Drawing.Point(530, 1142);
			this.Label16.Name = "Label16";
			this.Label16.Size = new System.Drawing.Size(100, 20);
			//
			// pnl_linewidth7
			//
			this.pnl_linewidth7.Location = new System.Drawing.Point(12, 1268);
			this.pnl_linewidth7.Name = "pnl_linewidth7";
			this.pnl_linewidth7.Size = new System.Drawing.Size(200, 120);
			//
			// Label17
			//
			this.Label17.Location = new System.Drawing.Point(218, 1268);
			this.Label17.Name = "Label17";
			this.Label17.Size = new System.Drawing.Size(100, 20);
			//
			// pnl_linewidth20
			//
			this.pnl_linewidth20.Location = new System.Drawing.Point(324, 1268);
			this.pnl_linewidth20.Name = "pnl_linewidth20";
			this.pnl_linewidth20.Size = new System.Drawing.Size(200, 120);
			//
			// Label19
			//
			this.Label19.Location = new System.Drawing.Point(530, 1268);
			this.Label19.Name = "Label19";
			this.Label19.Size = new System.Drawing.Size(100, 20);
			//
			// Panel15
			//
			this.Panel15.Location = new System.Drawing.Point(12, 1394);
			this.Panel15.Name = "Panel15";
			this.Panel15.Size = new System.Drawing.Size(200, 120);
			//
			// pnl_linecolor
			//
			this.pnl_linecolor.Location = new System.Drawing.Point(218, 1394);
			this.pnl_linecolor.Name = "pnl_linecolor";
			this.pnl_linecolor.Size = new System.Drawing.Size(372, 124);
			//
			// Label11
			//
			this.Label11.Location = new System.Drawing.Point(596, 1394);
			this.Label11.Name = "Label11";
			this.Label11.Size = new System.Drawing.Size(100, 20);
			//
			// pbx_linecolor
			//
			this.pbx_linecolor.Location = new System.Drawing.Point(6, 18);
			this.pbx_linecolor.Name = "pbx_linecolor";
			this.pbx_linecolor.Size = new System.Drawing.Size(100, 100);
			this.pbx_linecolor.TabStop = false;
			//
			// Label20
			//
			this.Label20.Location = new System.Drawing.Point(12, 1524);
			this.Label20.Name = "Label20";
			this.Label20.Size = new System.Drawing.Size(100, 20);
			//
			// pbx_palette_white
			//
			this.pbx_palette_white.Location = new System.Drawing.Point(118, 1524);
			this.pbx_palette_white.Name = "pbx_palette_white";
			this.pbx_palette_white.BackColor = System.Drawing.Color.White;
			this.pbx_palette_white.Size = new System.Drawing.Size(100, 100);
			this.pbx_palette_white.TabStop = false;
			//
			// pbx_palette_green
			//
			this.pbx_palette_green.Location = new System.Drawing.Point(224, 1524);
			this.pbx_palette_green.Name = "pbx_palette_green";
			this.pbx_palette_green.BackColor = System.Drawing.Color.Green;
			this.pbx_palette_green.Size = new System.Drawing.Size(100, 100);
			this.pbx_palette_green.TabStop = false;
			//
			// pbx_palette_yellow
			//
			this.pbx_palette_yellow.Location = new System.Drawing.Point(330, 1524);
			this.pbx_palette_yellow.Name = "pbx_palette_yellow";
			this.pbx_palette_yellow.BackColor = System.Drawing.Color.Yellow;
			this.pbx_palette_yellow.Size = new System.Drawing.Size(100, 100);
			this.pbx_palette_yellow.TabStop = false;
			//
			// pbx_palette_black
			//
			this.pbx_palette_black.Location = new System.Drawing.Point(436, 1524);
			this.pbx_palette_black.Name = "pbx_palette_black";
			this.pbx_palette_black.BackColor = System.Drawing.Color.Black;
			this.pbx_palette_black.Size = new System.Drawing.Size(100, 100);
			this.pbx_palette_black.TabStop = false;
			//
			// pbx_palette_blue
			//
			this.pbx_palette_blue.Location = new System.Drawing.Point(542, 1524);
			this.pbx_palette_blue.Name = "pbx_palette_blue";
			this.pbx_palette_blue.BackColor = System.Drawing.Color.Blue;
			this.pbx_palette_blue.Size = new System.Drawing.Size(100, 100);
			this.pbx_palette_blue.TabStop = false;
			//
			// pbx_palette_red
			//
			this.pbx_palette_red.Location = new System.Drawing.Point(648, 1524);
			this.pbx_palette_red.Name = "pbx_palette_red";
			this.pbx_palette_red.BackColor = System.Drawing.Color.Red;
			this.pbx_palette_red.Size = new System.Drawing.Size(100, 100);
			this.pbx_palette_red.TabStop = false;
			//
			// pnl_anntatoin_switch
			//
			this.pnl_anntatoin_switch.Location = new System.Drawing.Point(12, 1630);
			this.pnl_anntatoin_switch.Name = "pnl_anntatoin_switch";
			this.pnl_anntatoin_switch.Size = new System.Drawing.Size(200, 120);
			//
			// rbtn_anno_off
			//
			this.rbtn_anno_off.Location = new System.Drawing.Point(218, 1630);
			this.rbtn_anno_off.Name = "rbtn_anno_off";
			this.rbtn_anno_off.Size = new System.Drawing.Size(120, 20);
			this.rbtn_anno_off.TabIndex = 64;
			this.rbtn_anno_off.UseVisualStyleBackColor = true;
			//
			// rbtn_anno_on
			//
			this.rbtn_anno_on.Location = new System.Drawing.Point(344, 1630);
			this.rbtn_anno_on.Name = "rbtn_anno_on";
			this.rbtn_anno_on.Size = new System.Drawing.Size(120, 20);
			this.rbtn_anno_on.TabIndex = 65;
			this.rbtn_anno_on.UseVisualStyleBackColor = true;
			//
			// Panel5
			//
			this.Panel5.Location = new System.Drawing.Point(470, 1630);
			this.Panel5.Name = "Panel5";
			this.Panel5.Size = new System.Drawing.Size(200, 120);
			//
			// btn_p2_cancel
			//
			this.btn_p2_cancel.Location = new System.Drawing.Point(676, 1630);
			this.btn_p2_cancel.Name = "btn_p2_cancel";
			this.btn_p2_cancel.Size = new System.Drawing.Size(88, 28);
			this.btn_p2_cancel.TabIndex = 67;
			this.btn_p2_cancel.UseVisualStyleBackColor = true;
			//
			// btn_p2_add
			//
			this.btn_p2_add.Location = new System.Drawing.Point(12, 1756);
			this.btn_p2_add.Name = "btn_p2_add";
			this.btn_p2_add.Size = new System.Drawing.Size(88, 28);
			this.btn_p2_add.TabIndex = 68;
			this.btn_p2_add.UseVisualStyleBackColor = true;
			//
			// Button11
			//
			this.Button11.Location = new System.Drawing.Point(106, 1756);
			this.Button11.Name = "Button11";
			this.Button11.Size = new System.Drawing.Size(88, 28);
			this.Button11.TabIndex = 69;
			this.Button11.UseVisualStyleBackColor = true;
			//
			// btn_dummy
			//
			this.btn_dummy.Location = new System.Drawing.Point(200, 1756);
			this.btn_dummy.Name = "btn_dummy";
			this.btn_dummy.Size = new System.Drawing.Size(88, 28);
			this.btn_dummy.TabIndex = 70;
			this.btn_dummy.UseVisualStyleBackColor = true;
			//
			// btn_p2_edit
			//
			this.btn_p2_edit.Location = new System.Drawing.Point(294, 1756);
			this.btn_p2_edit.Name = "btn_p2_edit";
			this.btn_p2_edit.Size = new System.Drawing.Size(88, 28);
			this.btn_p2_edit.TabIndex = 71;
			this.btn_p2_edit.UseVisualStyleBackColor = true;
			//
			// gbx_DEBUG
			//
			this.gbx_DEBUG.Location = new System.Drawing.Point(388, 1756);
			this.gbx_DEBUG.Name = "gbx_DEBUG";
			this.gbx_DEBUG.Size = new System.Drawing.Size(372, 47);
			this.gbx_DEBUG.TabStop = false;
			//
			// Button2
			//
			this.Button2.Location = new System.Drawing.Point(12, 1809);
			this.Button2.Name = "Button2";
			this.Button2.Size = new System.Drawing.Size(88, 28);
			this.Button2.TabIndex = 73;
			this.Button2.UseVisualStyleBackColor = true;
			//
			// ImageKit1
			//
			this.ImageKit1.Location = new System.Drawing.Point(106, 1809);
			this.ImageKit1.Name = "ImageKit1";
			this.ImageKit1.Size = new System.Drawing.Size(800, 500);
			this.ImageKit1.TabIndex = 74;
			this.ImageKit1.AllowDrop = true;
			this.ImageKit1.ContextMenuStrip = this.ContextMenuStrip1;
			//
			// ContextMenuStrip1
			//
			this.ContextMenuStrip1.Items.AddRange(new System.Windows.Forms.ToolStripItem[] { this.context_item_movefront, this.context_item_moveforwardone, this.context_item_movebackone, this.context_item_moveback, this.context_item_delete, this.context_item_textsetting });
			this.ContextMenuStrip1.Name = "ContextMenuStrip1";
			this.context_item_movefront.Name = "context_item_movefront";
			this.context_item_movefront.Text = "最前面へ移動";
			this.context_item_moveforwardone.Name = "context_item_moveforwardone";
			this.context_item_moveforwardone.Text = "前面へ移動";
			this.context_item_movebackone.Name = "context_item_movebackone";
			this.context_item_movebackone.Text = "背面へ移動";
			this.context_item_moveback.Name = "context_item_moveback";
			this.context_item_moveback.Text = "最背面へ移動";
			this.context_item_delete.Name = "context_item_delete";
			this.context_item_delete.Text = "削除";
			this.context_item_textsetting.Name = "context_item_textsetting";
			this.context_item_textsetting.Text = "テキスト設定";
			this.context_item_textsetting.Click += new System.EventHandler(this.btn_textedit_Click);
			//
			// VScrollBar1
			//
			this.VScrollBar1.Location = new System.Drawing.Point(312, 1809);
			this.VScrollBar1.Name = "VScrollBar1";
			this.VScrollBar1.Size = new System.Drawing.Size(17, 100);
			this.VScrollBar1.TabIndex = 75;
			//
			// Button1
			//
			this.Button1.Location = new System.Drawing.Point(335, 1809);
			this.Button1.Name = "Button1";
			this.Button1.Size = new System.Drawing.Size(88, 28);
			this.Button1.TabIndex = 76;
			this.Button1.UseVisualStyleBackColor = true;
			//
			// lbl_p1_msg_none_user
			//
			this.lbl_p1_msg_none_user.Location = new System.Drawing.Point(429, 1809);
			this.lbl_p1_msg_none_user.Name = "lbl_p1_msg_none_user";
			this.lbl_p1_msg_none_user.Size = new System.Drawing.Size(100, 20);
			//
			// pnl_med_term
			//
			this.pnl_med_term.Location = new System.Drawing.Point(12, 2015);
			this.pnl_med_term.Name = "pnl_med_term";
			this.pnl_med_term.Size = new System.Drawing.Size(372, 255);
			//
			// c1fg_med_term
			//
			this.c1fg_med_term.Location = new System.Drawing.Point(6, 22);
			this.c1fg_med_term.Name = "c1fg_med_term";
			this.c1fg_med_term.Size = new System.Drawing.Size(400, 200);
			this.c1fg_med_term.TabIndex = 79;
			//
			// GroupBox1
			//
			this.GroupBox1.Location = new System.Drawing.Point(390, 2015);
			this.GroupBox1.Name = "GroupBox1";
			this.GroupBox1.Size = new System.Drawing.Size(200, 120);
			this.GroupBox1.TabStop = false;
			//
			// rbtn_med_record
			//
			this.rbtn_med_record.Location = new System.Drawing.Point(596, 2015);
			this.rbtn_med_record.Name = "rbtn_med_record";
			this.rbtn_med_record.Size = new System.Drawing.Size(120, 20);
			this.rbtn_med_record.TabIndex = 81;
			this.rbtn_med_record.UseVisualStyleBackColor = true;
			//
			// rbtn_diagnosis
			//
			this.rbtn_diagnosis.Location = new System.Drawing.Point(12, 2276);
			this.rbtn_diagnosis.Name = "rbtn_diagnosis";
			this.rbtn_diagnosis.Size = new System.Drawing.Size(120, 20);
			this.rbtn_diagnosis.TabIndex = 82;
			this.rbtn_diagnosis.UseVisualStyleBackColor = true;
			//
			// rbtn_symptom
			//
			this.rbtn_symptom.Location = new System.Drawing.Point(138, 2276);
			this.rbtn_symptom.Name = "rbtn_symptom";
			this.rbtn_symptom.Size = new System.Drawing.Size(120, 20);
			this.rbtn_symptom.TabIndex = 83;
			this.rbtn_symptom.UseVisualStyleBackColor = true;
			//
			// rbtn_chf_comp
			//
			this.rbtn_chf_comp.Location = new System.Drawing.Point(264, 2276);
			this.rbtn_chf_comp.Name = "rbtn_chf_comp";
			this.rbtn_chf_comp.Size = new System.Drawing.Size(120, 20);
			this.rbtn_chf_comp.TabIndex = 84;
			this.rbtn_chf_comp.UseVisualStyleBackColor = true;
			//
			// cbbx_med_term_category
			//
			this.cbbx_med_term_category.Location = new System.Drawing.Point(6, 226);
			this.cbbx_med_term_category.Name = "cbbx_med_term_category";
			this.cbbx_med_term_category.Size = new System.Drawing.Size(160, 23);
			this.cbbx_med_term_category.TabIndex = 85;
			//
			// Label3
			//
			this.Label3.Location = new System.Drawing.Point(390, 2276);
			this.Label3.Name = "Label3";
			this.Label3.Size = new System.Drawing.Size(100, 20);
			//
			// Button3
			//
			this.Button3.Location = new System.Drawing.Point(496, 2276);
			this.Button3.Name = "Button3";
			this.Button3.Size = new System.Drawing.Size(88, 28);
			this.Button3.TabIndex = 87;
			this.Button3.UseVisualStyleBackColor = true;
			//
			// gbx_DEBUG_99
			//
			this.gbx_DEBUG_99.Location = new System.Drawing.Point(6, 18);
			this.gbx_DEBUG_99.Name = "gbx_DEBUG_99";
			this.gbx_DEBUG_99.Size = new System.Drawing.Size(200, 120);
			this.gbx_DEBUG_99.TabStop = false;
			//
			// Label2
			//
			this.Label2.Location = new System.Drawing.Point(590, 2276);
			this.Label2.Name = "Label2";
			this.Label2.Size = new System.Drawing.Size(100, 20);
			//
			// Button4
			//
			this.Button4.Location = new System.Drawing.Point(696, 2276);
			this.Button4.Name = "Button4";
			this.Button4.Size = new System.Drawing.Size(88, 28);
			this.Button4.TabIndex = 90;
			this.Button4.UseVisualStyleBackColor = true;
			//
			// gbx_p1_user_img_add
			//
			this.gbx_p1_user_img_add.Location = new System.Drawing.Point(12, 2310);
			this.gbx_p1_user_img_add.Name = "gbx_p1_user_img_add";
			this.gbx_p1_user_img_add.Size = new System.Drawing.Size(372, 52);
			this.gbx_p1_user_img_add.TabStop = false;
			//
			// Label6
			//
			this.Label6.Location = new System.Drawing.Point(390, 2310);
			this.Label6.Name = "Label6";
			this.Label6.Size = new System.Drawing.Size(100, 20);
			//
			// Label7
			//
			this.Label7.Location = new System.Drawing.Point(496, 2310);
			this.Label7.Name = "Label7";
			this.Label7.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_p1_user_img_count
			//
			this.lbl_p1_user_img_count.Location = new System.Drawing.Point(602, 2310);
			this.lbl_p1_user_img_count.Name = "lbl_p1_user_img_count";
			this.lbl_p1_user_img_count.Size = new System.Drawing.Size(100, 20);
			//
			// __pnl_textedit
			//
			this.__pnl_textedit.Location = new System.Drawing.Point(12, 2368);
			this.__pnl_textedit.Name = "__pnl_textedit";
			this.__pnl_textedit.Size = new System.Drawing.Size(200, 120);
			//
			// __pbx_annotation_color
			//
			this.__pbx_annotation_color.Location = new System.Drawing.Point(218, 2368);
			this.__pbx_annotation_color.Name = "__pbx_annotation_color";
			this.__pbx_annotation_color.Size = new System.Drawing.Size(100, 100);
			this.__pbx_annotation_color.TabStop = false;
			this.gbx_p1_user_img_add.Controls.Add(this.btn_p1_user_img_add);
			this.pnl_p1_thumbnail.Controls.Add(this.lbl_p1_thumbnail_title);
			this.TabControl1.Controls.Add(this.TabPage1);
			this.TabControl1.Controls.Add(this.TabPage2);
			this.pnl_linecolor.Controls.Add(this.pbx_linecolor);
			this.pnl_med_term.Controls.Add(this.c1fg_med_term);
			this.pnl_med_term.Controls.Add(this.cbbx_med_term_category);
			this.gbx_DEBUG.Controls.Add(this.gbx_DEBUG_99);
			//
			// DialogEkarteSchemaAddEdit
			//
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.AutoScroll = true;
			this.ClientSize = new System.Drawing.Size(820, 2500);
			this.Controls.Add(this.__pbx_annotation_color);
			this.Controls.Add(this.__pnl_textedit);
			this.Controls.Add(this.lbl_p1_user_img_count);
			this.Controls.Add(this.Label7);
			this.Controls.Add(this.Label6);
			this.Controls.Add(this.gbx_p1_user_img_add);
			this.Controls.Add(this.Button4);
			this.Controls.Add(this.Label2);
			this.Controls.Add(this.Button3);
			this.Controls.Add(this.Label3);
			this.Controls.Add(this.rbtn_chf_comp);
			this.Controls.Add(this.rbtn_symptom);
			this.Controls.Add(this.rbtn_diagnosis);
			this.Controls.Add(this.rbtn_med_record);
			this.Controls.Add(this.GroupBox1);
			this.Controls.Add(this.pnl_med_term);
			this.Controls.Add(this.lbl_p1_msg_none_user);
			this.Controls.Add(this.Button1);
			this.Controls.Add(this.VScrollBar1);
			this.Controls.Add(this.ImageKit1);
			this.Controls.Add(this.Button2);
			this.Controls.Add(this.gbx_DEBUG);
			this.Controls.Add(this.btn_p2_edit);
			this.Controls.Add(this.btn_dummy);
			this.Controls.Add(this.Button11);
			this.Controls.Add(this.btn_p2_add);
			this.Controls.Add(this.btn_p2_cancel);
			this.Controls.Add(this.Panel5);
			this.Controls.Add(this.rbtn_anno_on);
			this.Controls.Add(this.rbtn_anno_off);
			this.Controls.Add(this.pnl_anntatoin_switch);
			this.Controls.Add(this.pbx_palette_red);
			this.Controls.Add(this.pbx_palette_blue);
			this.Controls.Add(this.pbx_palette_black);
			this.Controls.Add(this.pbx_palette_yellow);
			this.Controls.Add(this.pbx_palette_green);
			this.Controls.Add(this.pbx_palette_white);
			this.Controls.Add(this.Label20);
			this.Controls.Add(this.Label11);
			this.Controls.Add(this.pnl_linecolor);
			this.Controls.Add(this.Panel15);
			this.Controls.Add(this.Label19);
			this.Controls.Add(this.pnl_linewidth20);
			this.Controls.Add(this.Label17);
			this.Controls.Add(this.pnl_linewidth7);
			this.Controls.Add(this.Label16);
			this.Controls.Add(this.pnl_linewidth3);
			this.Controls.Add(this.Label18);
			this.Controls.Add(this.pnl_linewidth12);
			this.Controls.Add(this.pnl_linewidth);
			this.Controls.Add(this.pbx_acute);
			this.Controls.Add(this.pbx_normal);
			this.Controls.Add(this.pbx_obtuse);
			this.Controls.Add(this.pnl_arrowangle);
			this.Controls.Add(this.pnl_linemenu);
			this.Controls.Add(this.cbbx_fontsize);
			this.Controls.Add(this.cbbx_fontname);
			this.Controls.Add(this.rbtn_fontsize_s);
			this.Controls.Add(this.rbtn_fontsize_m);
			this.Controls.Add(this.rbtn_fontsize_l);
			this.Controls.Add(this.Panel3);
			this.Controls.Add(this.nud_fontsize);
			this.Controls.Add(this.btn_textedit);
			this.Controls.Add(this.pnl_textmenu);
			this.Controls.Add(this.btn_undo_annotation);
			this.Controls.Add(this.btn_anno_rect);
			this.Controls.Add(this.btn_anno_line);
			this.Controls.Add(this.btn_anno_select);
			this.Controls.Add(this.btn_anno_free);
			this.Controls.Add(this.btn_anno_arrow);
			this.Controls.Add(this.btn_anno_ellipse);
			this.Controls.Add(this.btn_anno_text);
			this.Controls.Add(this.pnl_annotatoin_buttons);
			this.Controls.Add(this.pnl_annotation);
			this.Controls.Add(this.Panel4);
			this.Controls.Add(this.TabControl1);
			this.Controls.Add(this.Label4);
			this.Controls.Add(this.Panel1);
			this.Controls.Add(this.btn_p1_category_user);
			this.Controls.Add(this.btn_p1_category_other);
			this.Controls.Add(this.btn_p1_category_eyetooth);
			this.Controls.Add(this.btn_p1_category_cat);
			this.Controls.Add(this.btn_p1_category_dog);
			this.Controls.Add(this.btn_p1_category_all);
			this.Controls.Add(this.Label1);
			this.Controls.Add(this.pnl_p1_thumbnail);
			this.Controls.Add(this.btn_p1_next);
			this.Controls.Add(this.btn_p1_cancel);
			this.Controls.Add(this.Panel2);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
			this.Name = "DialogEkarteSchemaAddEdit";
			this.Panel2.ResumeLayout(false);
			this.pnl_p1_thumbnail.ResumeLayout(false);
			this.Panel1.ResumeLayout(false);
			this.TabControl1.ResumeLayout(false);
			this.TabPage1.ResumeLayout(false);
			this.TabPage2.ResumeLayout(false);
			this.Panel4.ResumeLayout(false);
			this.pnl_annotation.ResumeLayout(false);
			this.pnl_annotatoin_buttons.ResumeLayout(false);
			this.pnl_textmenu.ResumeLayout(false);
			this.Panel3.ResumeLayout(false);
			this.pnl_linemenu.ResumeLayout(false);
			this.pnl_arrowangle.ResumeLayout(false);
			this.pnl_linewidth.ResumeLayout(false);
			this.pnl_linewidth12.ResumeLayout(false);
			this.pnl_linewidth3.ResumeLayout(false);
			this.pnl_linewidth7.ResumeLayout(false);
			this.pnl_linewidth20.ResumeLayout(false);
			this.Panel15.ResumeLayout(false);
			this.pnl_linecolor.ResumeLayout(false);
			this.pnl_anntatoin_switch.ResumeLayout(false);
			this.Panel5.ResumeLayout(false);
			this.gbx_DEBUG.ResumeLayout(false);
			this.pnl_med_term.ResumeLayout(false);
			this.GroupBox1.ResumeLayout(false);
			this.gbx_DEBUG_99.ResumeLayout(false);
			this.gbx_p1_user_img_add.ResumeLayout(false);
			this.__pnl_textedit.ResumeLayout(false);
			this.ResumeLayout(false);
		}

		// The drawing is shown and drawn on (on) or hidden with its buttons (off).
		private void rbtn_anno_off_Click(object sender, EventArgs e)
		{
			// The choice is cleared because the hidden objects can no longer be seen; with no
			// chosen object, Delete and the menu items do nothing while the drawing is off.
			__SelectedShape = null;
			pnl_annotatoin_buttons.Enabled = false;
			Redraw_Schema();
		}

		private void rbtn_anno_on_Click(object sender, EventArgs e)
		{
			pnl_annotatoin_buttons.Enabled = true;
			Redraw_Schema();
		}

		// The object being drawn is finished (a text asks for its words); one of no size is dropped.
		private void ImageKit1_MouseUp(object sender, MouseEventArgs e)
		{
			// Nothing was started when select mode, the right button or the hidden drawing took
			// the press.
			if (__DrawingShape == null)
			{
				return;
			}
			SchemaShape p_shape = __DrawingShape;
			// Cleared before Add_Text so that its dialog and its redraw no longer show the
			// unfinished object.
			__DrawingShape = null;
			if (p_shape.Mode == DrawMode.Text)
			{
				Add_Text(p_shape.Points[0], null);
				return;
			}
			// Only the first and last points are compared. A click without a move, with points
			// (5,5) and (5,5), is dropped, and so is a free line that ends where it began.
			if (p_shape.Points[0] != p_shape.Points[p_shape.Points.Count - 1])
			{
				__Shapes.Add(p_shape);
			}
			// The redraw runs even for a dropped object so that its preview disappears.
			Redraw_Schema();
		}

		// The object being drawn follows the mouse.
		private void ImageKit1_MouseMove(object sender, MouseEventArgs e)
		{
			if (e.Button != MouseButtons.Left)
			{
				return;
			}
			if (__DrawingShape != null && __DrawingShape.Mode != DrawMode.Text)
			{
				// A free line gains a point on each move. The other kinds replace Points[1], which
				// New_Shape always creates.
				if (__DrawingShape.Mode == DrawMode.FreeHand)
				{
					__DrawingShape.Points.Add(e.Location);
				}
				else
				{
					__DrawingShape.Points[1] = e.Location;
				}
				Redraw_Schema();
			}
		}

		// A medical term dragged from its list is written where it is dropped.
		private void ImageKit1_DragDrop(object sender, DragEventArgs e)
		{
			// Only string data is taken, and nothing is added while the drawing is hidden.
			if (!e.Data.GetDataPresent(typeof(string)) || rbtn_anno_off.Checked)
			{
				return;
			}
			// The drop gives screen coordinates, which PointToClient turns into canvas
			// coordinates.
			Add_Text(ImageKit1.PointToClient(new Point(e.X, e.Y)), (string)e.Data.GetData(typeof(string)));
		}

		// Select mode chooses the object under the mouse (also for the right button's menu); the
		// other modes start a new object there.
		private void ImageKit1_MouseDown(object sender, MouseEventArgs e)
		{
			if (__SchemaImage == null || rbtn_anno_off.Checked)
			{
				return;
			}
			// The right button selects in every mode, so the context menu acts on the object under
			// the mouse. An empty spot gives null and clears the choice.
			if (CurrentDrawMode == DrawMode.Select || e.Button == MouseButtons.Right)
			{
				__SelectedShape = Shape_At(e.Location);
				Redraw_Schema();
				return;
			}
			if (e.Button == MouseButtons.Left)
			{
				__SelectedShape = null;
				// New_Shape starts the object with two equal points at the press.
				__DrawingShape = New_Shape(CurrentDrawMode, e.Location);
			}
		}

		// The Delete key deletes the chosen object, as the menu's delete does.
		private void ImageKit1_KeyDown(object sender, KeyEventArgs e)
		{
			if (e.KeyCode == Keys.Delete)
			{
				// The key event is passed on as plain EventArgs; the delete handler uses neither
				// argument.
				context_item_delete_Click(sender, e);
			}
		}

		// The chosen object's place among the others (the last is drawn on top).
		private void context_item_movefront_Click(object sender, EventArgs e)
		{
			// Move_Shape_To removes the object before inserting and clamps the index. With 4
			// objects and the chosen one at 1, 4 becomes min(4, 3) = 3, the end.
			Move_Shape_To(__Shapes.Count);
		}

		private void context_item_moveforwardone_Click(object sender, EventArgs e)
		{
			// At index 1 of 4 it lands at 2. From the last index, 3 + 1 = 4 is clamped back to 3.
			Move_Shape_To(__Shapes.IndexOf(__SelectedShape) + 1);
		}

		private void context_item_movebackone_Click(object sender, EventArgs e)
		{
			// From index 0, -1 is clamped back to 0.
			Move_Shape_To(__Shapes.IndexOf(__SelectedShape) - 1);
		}

		private void context_item_moveback_Click(object sender, EventArgs e)
		{
			Move_Shape_To(0);
		}

		// Every schema: the user's and the others.
		private void btn_p1_category_all_Click(object sender, EventArgs e)
		{
			__UserSchemaOnly = false;
			lbl_p1_msg_none_user.Visible = false;
			Show_Thumbnails(0);
		}

		private void context_item_delete_Click(object sender, EventArgs e)
		{
			if (__SelectedShape == null)
			{
				return;
			}
			__Shapes.Remove(__SelectedShape);
			__SelectedShape = null;
			Redraw_Schema();
		}

		// A double click writes the term in the middle of the schema.
		private void c1fg_med_term_MouseDoubleClick(object sender, MouseEventArgs e)
		{
			C1.Win.C1FlexGrid.C1FlexGrid p_grid = (C1.Win.C1FlexGrid.C1FlexGrid)sender;
			// A row below Rows.Fixed is a header row or no row at all (-1).
			if (p_grid.Row < p_grid.Rows.Fixed || __SchemaImage == null || rbtn_anno_off.Checked)
			{
				return;
			}
			string p_term = Conversions.ToString(p_grid[p_grid.Row, (string)global::g.kk.aecd()]);
			// The centre is in the picture's own pixels, for example (400,250) for an 800×500
			// picture.
			Add_Text(new Point(__SchemaImage.Width / 2, __SchemaImage.Height / 2), p_term);
		}

		// The terms of a category: no piece reads the medical terms (the list's term column, kk.aecd,
		// is read by no loader of terms) or fills __MedTermCategories, so there is nothing to list.
		private void cbbx_med_term_category_SelectedIndexChanged(object sender, EventArgs e)
		{
		}

		// The built-in schemas of one animal or kind: no piece reads that list (__SchemaList_All,
		// __schema_csv_count) or names its kind column, so these show nothing of their own.
		private void btn_p1_category_dog_Click(object sender, EventArgs e)
		{
		}

		private void btn_p1_category_cat_Click(object sender, EventArgs e)
		{
		}

		private void btn_p1_category_eyetooth_Click(object sender, EventArgs e)
		{
		}

		private void btn_p1_category_other_Click(object sender, EventArgs e)
		{
		}

		// The user's own schemas, with the note when there are none.
		private void btn_p1_category_user_Click(object sender, EventArgs e)
		{
			__UserSchemaOnly = true;
			// The note shows only when the user table has no rows.
			lbl_p1_msg_none_user.Visible = __SchemaList_User.Rows.Count == 0;
			Show_Thumbnails(0);
		}

		// The last object drawn is taken back.
		private void btn_undo_annotation_Click(object sender, EventArgs e)
		{
			if (__Shapes.Count == 0)
			{
				return;
			}
			// If the removed object was the chosen one, the choice goes too, so no dotted frame
			// stays behind for it.
			if (__SelectedShape == __Shapes[__Shapes.Count - 1])
			{
				__SelectedShape = null;
			}
			__Shapes.RemoveAt(__Shapes.Count - 1);
			Redraw_Schema();
		}

		// The chosen text's words, in the schema's text dialog.
		private void btn_textedit_Click(object sender, EventArgs e)
		{
			if (__SelectedShape == null || __SelectedShape.Mode != DrawMode.Text)
			{
				return;
			}
			using (DialogEkarteSchemaTextEdit p_dialog = new DialogEkarteSchemaTextEdit(__SelectedShape.Text))
			{
				// Blank or cancelled input keeps the old words.
				if (p_dialog.ShowDialog(this) == DialogResult.OK && Operators.CompareString(p_dialog.result_value.Trim(), "", false) != 0)
				{
					__SelectedShape.Text = p_dialog.result_value;
					Redraw_Schema();
				}
			}
		}

		// The chosen schema is drawn on, on the second page.
		private void btn_p1_next_Click(object sender, EventArgs e)
		{
			Show_Draw_Page();
		}

		// The font of the chosen text: a name not in the list, or a size that is no number, goes back
		// to the default.
		private void cbbx_fontname_SelectedIndexChanged(object sender, EventArgs e)
		{
			Apply_Text_Font();
		}

		private void cbbx_fontname_Leave(object sender, EventArgs e)
		{
			// An unknown name is cleared, and Get_Text_Font then falls back to MS UI Gothic.
			if (cbbx_fontname.FindStringExact(cbbx_fontname.Text) < 0)
			{
				cbbx_fontname.Text = "";
			}
			Apply_Text_Font();
		}

		private void cbbx_fontsize_SelectedIndexChanged(object sender, EventArgs e)
		{
			Apply_Text_Font();
		}

		private void cbbx_fontsize_KeyPress(object sender, KeyPressEventArgs e)
		{
			// Only digits and control keys such as Backspace are accepted, so a typed size stays a
			// whole number.
			if (!char.IsControl(e.KeyChar) && !char.IsDigit(e.KeyChar))
			{
				e.Handled = true;
			}
		}

		private void cbbx_fontsize_Leave(object sender, EventArgs e)
		{
			// "0" or "abc" becomes "9", the same default that Initialize_Dialog sets.
			if (!Information.IsNumeric(cbbx_fontsize.Text) || Conversions.ToInteger(cbbx_fontsize.Text) < 1)
			{
				cbbx_fontsize.Text = "9";
			}
			Apply_Text_Font();
		}

		// A schema kept before is drawn on straight away; a new one starts from the first thumbnail.
		private void DialogEkarteSchemaAddEdit_Shown(object sender, EventArgs e)
		{
			// A row in __CurrentShema means a saved schema is being edited, so the picking page is
			// skipped.
			if (__CurrentShema != null)
			{
				Show_Draw_Page();
			}
			else if (ControlList.Count > 0)
			{
				ControlList[0].Focus();
			}
		}

		/// <summary>
		/// The drawing starts in select mode with the default pen, and the thumbnails of the
		/// pet's own schema images are loaded.
		/// </summary>
		private void Initialize_Dialog()
		{
			Height = FORM_HEIGHT_1;
			CurrentDrawMode = DrawMode.Select;
			__VScrollBarValue = VSCROLLBAR_VALUE_DEFAULT;
			cbbx_fontname.Items.Clear();
			foreach (FontFamily p_family in FontFamily.Families)
			{
				cbbx_fontname.Items.Add(p_family.Name);
			}
			cbbx_fontsize.Items.Clear();
			cbbx_fontsize.Items.AddRange(new object[] { "8", "9", "10", "11", "12", "14", "16", "18", "20", "24", "28", "36", "48", "72" });
			cbbx_fontsize.Text = "9";
			// The ref parameters need variables, so p_picture is reused. Angles 20, 30 and 45
			// match the ones New_Shape reads from the chosen picture.
			PictureBox p_picture = pbx_acute;
			pnlarraow1_paint(ref p_picture, 20);
			p_picture = pbx_normal;
			pnlarraow1_paint(ref p_picture, 30);
			p_picture = pbx_obtuse;
			pnlarraow1_paint(ref p_picture, 45);
			Select_ArrowAngle(pbx_normal);
			// Width 3 comes from the panel's Tag or from the "3" at the end of its name.
			Panel p_panel = pnl_linewidth3;
			Add_pnl_linewidth_Click(ref p_panel);
			rbtn_anno_on.Checked = true;
			// The user rows must be loaded first, because Show_Thumbnails reads __SchemaList_User.
			bw_load_user_schema();
			Show_Thumbnails(0);
			Check_User_Image_Count();
		}

		/// <summary>
		/// Shows the schema on the drawing canvas with nothing drawn on it yet: the saved picture of a
		/// schema kept before, else the chosen thumbnail's picture.
		/// </summary>
		private void Display_Schema()
		{
			Image p_image = null;
			// The saved picture is used only when the column exists and holds bytes; DBNull is not
			// byte[].
			if (__CurrentShema != null && __CurrentShema.Table.Columns.Contains((string)global::g.kk.anhh()) && __CurrentShema[(string)global::g.kk.anhh()] is byte[])
			{
				using (System.IO.MemoryStream p_stream = new System.IO.MemoryStream((byte[])__CurrentShema[(string)global::g.kk.anhh()]))
				using (Image p_saved = Image.FromStream(p_stream))
				{
					// Copying into a new Bitmap lets the stream and p_saved be disposed while the
					// canvas keeps a picture that does not depend on them.
					p_image = new Bitmap(p_saved);
				}
			}
			else if (CurrentPanel != null && CurrentPanel.PictureBox.BackgroundImage != null)
			{
				// The canvas gets its own copy, so the thumbnail's background stays apart from it.
				p_image = (Image)CurrentPanel.PictureBox.BackgroundImage.Clone();
			}
			if (p_image == null)
			{
				return;
			}
			__SchemaImage = p_image;
			// A newly shown schema starts with no objects and no choice.
			__Shapes.Clear();
			__SelectedShape = null;
			Redraw_Schema();
		}

		/// <summary>
		/// Reads the user's own schema images (not deleted) from the user schema table; their number
		/// is in its schema_mst_id column, as the user image's delete (btn_p1_category_Click) reads it.
		/// </summary>
		private void bw_load_user_schema()
		{
			DataTable p_table = new DataTable();
			try
			{
				using (SqlDataAdapter p_adapter = new SqlDataAdapter("select * from " + global::w.ac.wH + " where del_flg = 0", global::w.ac.ConnectionString2))
				{
					p_adapter.Fill(p_table);
				}
			}
			catch (Exception ex)
			{
				MessageBox.Show(ex.Message);
			}
			// After a failure the empty table is stored, so the thumbnails show no user schemas
			// and the table is never null.
			__SchemaList_User = p_table;
		}

		// The user category shows the user's own schemas alone.
		private bool __UserSchemaOnly;

		/// <summary>
		/// One thumbnail per schema image (the images of the pet's own list, then of the whole
		/// list), the given one selected.
		/// </summary>
		private void Show_Thumbnails(int p_index)
		{
			pnl_p1_thumbnail.Controls.Clear();
			ControlList = new List<SchemaControl>();
			// User schemas come first, then the whole list. The user category leaves out the whole
			// list.
			foreach (DataTable p_table in __UserSchemaOnly ? new DataTable[] { __SchemaList_User } : new DataTable[] { __SchemaList_User, __SchemaList_All })
			{
				foreach (DataRow p_row in p_table.Rows)
				{
					Image p_image = null;
					foreach (DataColumn p_col in p_table.Columns)
					{
						// The first non-null byte[] column of a row becomes its thumbnail; a row
						// without one gets a null image.
						if (p_col.DataType == typeof(byte[]) && !Convert.IsDBNull(p_row[p_col]))
						{
							using (System.IO.MemoryStream p_stream = new System.IO.MemoryStream((byte[])p_row[p_col]))
							{
								p_image = Image.FromStream(p_stream);
							}
							break;
						}
					}
					// The number comes from schema_mst_id when the table has that column, else
					// from its first column.
					SchemaControl p_control = new SchemaControl(Conversions.ToInteger(p_table.Columns.Contains("schema_mst_id") ? p_row["schema_mst_id"] : p_row[0]), p_image);
					p_control.SelectThumb += pnl_thumbnail_Control_Click;
					p_control.DoubleClickThumb += pnl_thumbnail_Control_DoubleClick;
					p_control.Panel.Left = 2;
					// Thumbnails stack downward: the third (Count 2) sits at 2 + 2 ×
					// (THUMB_PICTUREBOX_H + 8).
					p_control.Panel.Top = checked(2 + ControlList.Count * (THUMB_PICTUREBOX_H + 8));
					pnl_p1_thumbnail.Controls.Add(p_control.Panel);
					ControlList.Add(p_control);
				}
			}
			if (ControlList.Count > 0)
			{
				// The index is clamped: with 5 thumbnails, 9 gives 4. With none, -1 and null mark
				// that nothing is chosen.
				CurrentPanelIndex = Math.Max(0, Math.Min(p_index, ControlList.Count - 1));
				CurrentPanel = ControlList[CurrentPanelIndex];
			}
			else
			{
				CurrentPanelIndex = -1;
				CurrentPanel = null;
			}
		}

		// The number of the user images is shown; no piece gives a limit to it, so they can always be added.
		private bool Check_User_Image_Count()
		{
			lbl_p1_user_img_count.Text = Conversions.ToString(Get_User_Image_Count());
			return true;
		}

		/// <summary>
		/// The pressed drawing-mode button shows as the current one; the others as normal.
		/// </summary>
		private void POST_Thumb_ToEdit(ref Button p_button)
		{
			if (CurrentThumbControl != null)
			{
				CurrentThumbControl.BackColor = SystemColors.Control;
			}
			CurrentThumbControl = p_button;
			CurrentThumbControl.BackColor = SystemColors.Highlight;
		}

		// The pen width: the chosen panel stands out, its Tag (or name) gives the width.
		private int __LineWidth = 3;

		private void Add_pnl_linewidth_Click(ref Panel p_panel)
		{
			foreach (Panel p_other in new Panel[] { pnl_linewidth3, pnl_linewidth7, pnl_linewidth12, pnl_linewidth20 })
			{
				p_other.BorderStyle = BorderStyle.None;
			}
			p_panel.BorderStyle = BorderStyle.FixedSingle;
			// For example, pnl_linewidth12 with no Tag gives "12", so the width is 12.
			string p_width = p_panel.Tag != null ? Conversions.ToString(p_panel.Tag) : p_panel.Name.Replace("pnl_linewidth", "");
			// A non-numeric value leaves the previous width in place.
			if (Information.IsNumeric(p_width))
			{
				__LineWidth = Conversions.ToInteger(p_width);
			}
		}

		private void Set_Annotation_Color(Color p_color)
		{
			__AnnotationColor = p_color;
			if (__pbx_annotation_color != null)
			{
				__pbx_annotation_color.BackColor = p_color;
			}
		}

		// The arrow head: the chosen picture stands out.
		private PictureBox __ArrowAngle;

		private void Select_ArrowAngle(PictureBox p_picture)
		{
			if (__ArrowAngle != null)
			{
				__ArrowAngle.BorderStyle = BorderStyle.None;
			}
			__ArrowAngle = p_picture;
			// The previous choice loses its frame, so only one angle picture is framed.
			__ArrowAngle.BorderStyle = BorderStyle.FixedSingle;
		}

		private int Get_ArrowButton_Width()
		{
			// Draw_Shape uses this for the arrow head: ARROWBTN_W + 6 + width × 2, or ARROWBTN_W +
			// 12 for a pen width of 3.
			return ARROWBTN_W;
		}

		/// <summary>
		/// The drawn schema as PNG bytes, at the schema size.
		/// </summary>
		private byte[] Get_Schema_ImageBytes()
		{
			using (Bitmap p_bitmap = new Bitmap(SCHEMA_IMAGE_WIDTH, SCHEMA_IMAGE_HEIGHT))
			{
				// The canvas control is captured as shown at the fixed schema size, drawn objects
				// included.
				ImageKit1.DrawToBitmap(p_bitmap, new Rectangle(0, 0, SCHEMA_IMAGE_WIDTH, SCHEMA_IMAGE_HEIGHT));
				using (System.IO.MemoryStream p_stream = new System.IO.MemoryStream())
				{
					p_bitmap.Save(p_stream, System.Drawing.Imaging.ImageFormat.Png);
					return p_stream.ToArray();
				}
			}
		}
	}
}
