using Microsoft.VisualBasic;
using C1.Win.C1Command;
using Microsoft.VisualBasic.CompilerServices;
using C1.Win.C1FlexGrid;
using Newtone.ImageKit;
using System;
using System.ComponentModel;
using System.Data.SqlClient;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace EvviZo
{
	[DesignerGenerated()]
	public partial class DialogEkarteSchemaAddEdit : Form
	{

		private System.ComponentModel.IContainer components;

		private Panel _Panel2;

		internal virtual Panel Panel2
		{
			get
			{
				return _Panel2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Panel2 = value;
			}
		}

		private Button _btn_p1_cancel;

		internal virtual Button btn_p1_cancel
		{
			get
			{
				return _btn_p1_cancel;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = btn_p1_cancel_Click;
				if (_btn_p1_cancel != null)
				{
					_btn_p1_cancel.Click -= value2;
				}
				_btn_p1_cancel = value;
				if (_btn_p1_cancel != null)
				{
					_btn_p1_cancel.Click += value2;
				}
			}
		}

		private Button _btn_p1_next;

		internal virtual Button btn_p1_next
		{
			get
			{
				return _btn_p1_next;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = btn_p1_next_Click;
				if (_btn_p1_next != null)
				{
					_btn_p1_next.Click -= value2;
				}
				_btn_p1_next = value;
				if (_btn_p1_next != null)
				{
					_btn_p1_next.Click += value2;
				}
			}
		}

		private Button _btn_p1_user_img_add;

		internal virtual Button btn_p1_user_img_add
		{
			get
			{
				return _btn_p1_user_img_add;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = btn_p1_user_img_add_Click;
				if (_btn_p1_user_img_add != null)
				{
					_btn_p1_user_img_add.Click -= value2;
				}
				_btn_p1_user_img_add = value;
				if (_btn_p1_user_img_add != null)
				{
					_btn_p1_user_img_add.Click += value2;
				}
			}
		}

		private Label _lbl_p1_thumbnail_title;

		internal virtual Label lbl_p1_thumbnail_title
		{
			get
			{
				return _lbl_p1_thumbnail_title;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_p1_thumbnail_title = value;
			}
		}

		private Panel _pnl_p1_thumbnail;

		internal virtual Panel pnl_p1_thumbnail
		{
			get
			{
				return _pnl_p1_thumbnail;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pnl_p1_thumbnail = value;
			}
		}

		private Label _Label1;

		internal virtual Label Label1
		{
			get
			{
				return _Label1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label1 = value;
			}
		}

		private Button _btn_p1_category_all;

		internal virtual Button btn_p1_category_all
		{
			get
			{
				return _btn_p1_category_all;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = btn_p1_category_all_Click;
				if (_btn_p1_category_all != null)
				{
					_btn_p1_category_all.Click -= value2;
				}
				_btn_p1_category_all = value;
				if (_btn_p1_category_all != null)
				{
					_btn_p1_category_all.Click += value2;
				}
			}
		}

		private Button _btn_p1_category_dog;

		internal virtual Button btn_p1_category_dog
		{
			get
			{
				return _btn_p1_category_dog;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = btn_p1_category_dog_Click;
				if (_btn_p1_category_dog != null)
				{
					_btn_p1_category_dog.Click -= value2;
				}
				_btn_p1_category_dog = value;
				if (_btn_p1_category_dog != null)
				{
					_btn_p1_category_dog.Click += value2;
				}
			}
		}

		private Button _btn_p1_category_cat;

		internal virtual Button btn_p1_category_cat
		{
			get
			{
				return _btn_p1_category_cat;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = btn_p1_category_cat_Click;
				if (_btn_p1_category_cat != null)
				{
					_btn_p1_category_cat.Click -= value2;
				}
				_btn_p1_category_cat = value;
				if (_btn_p1_category_cat != null)
				{
					_btn_p1_category_cat.Click += value2;
				}
			}
		}

		private Button _btn_p1_category_eyetooth;

		internal virtual Button btn_p1_category_eyetooth
		{
			get
			{
				return _btn_p1_category_eyetooth;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = btn_p1_category_eyetooth_Click;
				if (_btn_p1_category_eyetooth != null)
				{
					_btn_p1_category_eyetooth.Click -= value2;
				}
				_btn_p1_category_eyetooth = value;
				if (_btn_p1_category_eyetooth != null)
				{
					_btn_p1_category_eyetooth.Click += value2;
				}
			}
		}

		private Button _btn_p1_category_other;

		internal virtual Button btn_p1_category_other
		{
			get
			{
				return _btn_p1_category_other;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = btn_p1_category_other_Click;
				if (_btn_p1_category_other != null)
				{
					_btn_p1_category_other.Click -= value2;
				}
				_btn_p1_category_other = value;
				if (_btn_p1_category_other != null)
				{
					_btn_p1_category_other.Click += value2;
				}
			}
		}

		private Button _btn_p1_category_user;

		internal virtual Button btn_p1_category_user
		{
			get
			{
				return _btn_p1_category_user;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = btn_p1_category_user_Click;
				if (_btn_p1_category_user != null)
				{
					_btn_p1_category_user.Click -= value2;
				}
				_btn_p1_category_user = value;
				if (_btn_p1_category_user != null)
				{
					_btn_p1_category_user.Click += value2;
				}
			}
		}

		private Panel _Panel1;

		internal virtual Panel Panel1
		{
			get
			{
				return _Panel1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Panel1 = value;
			}
		}

		private Label _Label4;

		internal virtual Label Label4
		{
			get
			{
				return _Label4;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label4 = value;
			}
		}

		private TabControl _TabControl1;

		internal virtual TabControl TabControl1
		{
			get
			{
				return _TabControl1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				TabControlCancelEventHandler value2 = TabControl1_Selecting;
				if (_TabControl1 != null)
				{
					_TabControl1.Selecting -= value2;
				}
				_TabControl1 = value;
				if (_TabControl1 != null)
				{
					_TabControl1.Selecting += value2;
				}
			}
		}

		private TabPage _TabPage1;

		internal virtual TabPage TabPage1
		{
			get
			{
				return _TabPage1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TabPage1 = value;
			}
		}

		private TabPage _TabPage2;

		internal virtual TabPage TabPage2
		{
			get
			{
				return _TabPage2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TabPage2 = value;
			}
		}

		private Panel _Panel4;

		internal virtual Panel Panel4
		{
			get
			{
				return _Panel4;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Panel4 = value;
			}
		}

		private Panel _pnl_annotation;

		internal virtual Panel pnl_annotation
		{
			get
			{
				return _pnl_annotation;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pnl_annotation = value;
			}
		}

		private Panel _pnl_annotatoin_buttons;

		internal virtual Panel pnl_annotatoin_buttons
		{
			get
			{
				return _pnl_annotatoin_buttons;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pnl_annotatoin_buttons = value;
			}
		}

		private Button _btn_anno_text;

		internal virtual Button btn_anno_text
		{
			get
			{
				return _btn_anno_text;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = btn_anno_text_Click;
				if (_btn_anno_text != null)
				{
					_btn_anno_text.Click -= value2;
				}
				_btn_anno_text = value;
				if (_btn_anno_text != null)
				{
					_btn_anno_text.Click += value2;
				}
			}
		}

		private Button _btn_anno_ellipse;

		internal virtual Button btn_anno_ellipse
		{
			get
			{
				return _btn_anno_ellipse;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = btn_anno_ellipse_Click;
				if (_btn_anno_ellipse != null)
				{
					_btn_anno_ellipse.Click -= value2;
				}
				_btn_anno_ellipse = value;
				if (_btn_anno_ellipse != null)
				{
					_btn_anno_ellipse.Click += value2;
				}
			}
		}

		private Button _btn_anno_arrow;

		internal virtual Button btn_anno_arrow
		{
			get
			{
				return _btn_anno_arrow;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = btn_anno_arrow_Click;
				if (_btn_anno_arrow != null)
				{
					_btn_anno_arrow.Click -= value2;
				}
				_btn_anno_arrow = value;
				if (_btn_anno_arrow != null)
				{
					_btn_anno_arrow.Click += value2;
				}
			}
		}

		private Button _btn_anno_free;

		internal virtual Button btn_anno_free
		{
			get
			{
				return _btn_anno_free;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = btn_anno_free_Click;
				if (_btn_anno_free != null)
				{
					_btn_anno_free.Click -= value2;
				}
				_btn_anno_free = value;
				if (_btn_anno_free != null)
				{
					_btn_anno_free.Click += value2;
				}
			}
		}

		private Button _btn_anno_select;

		internal virtual Button btn_anno_select
		{
			get
			{
				return _btn_anno_select;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = btn_anno_select_Click;
				if (_btn_anno_select != null)
				{
					_btn_anno_select.Click -= value2;
				}
				_btn_anno_select = value;
				if (_btn_anno_select != null)
				{
					_btn_anno_select.Click += value2;
				}
			}
		}

		private Button _btn_anno_line;

		internal virtual Button btn_anno_line
		{
			get
			{
				return _btn_anno_line;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = btn_anno_line_Click;
				if (_btn_anno_line != null)
				{
					_btn_anno_line.Click -= value2;
				}
				_btn_anno_line = value;
				if (_btn_anno_line != null)
				{
					_btn_anno_line.Click += value2;
				}
			}
		}

		private Button _btn_anno_rect;

		internal virtual Button btn_anno_rect
		{
			get
			{
				return _btn_anno_rect;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = btn_anno_rect_Click;
				if (_btn_anno_rect != null)
				{
					_btn_anno_rect.Click -= value2;
				}
				_btn_anno_rect = value;
				if (_btn_anno_rect != null)
				{
					_btn_anno_rect.Click += value2;
				}
			}
		}

		private Button _btn_undo_annotation;

		internal virtual Button btn_undo_annotation
		{
			get
			{
				return _btn_undo_annotation;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = btn_undo_annotation_Click;
				if (_btn_undo_annotation != null)
				{
					_btn_undo_annotation.Click -= value2;
				}
				_btn_undo_annotation = value;
				if (_btn_undo_annotation != null)
				{
					_btn_undo_annotation.Click += value2;
				}
			}
		}

		private Panel _pnl_textmenu;

		internal virtual Panel pnl_textmenu
		{
			get
			{
				return _pnl_textmenu;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pnl_textmenu = value;
			}
		}

		private Button _btn_textedit;

		internal virtual Button btn_textedit
		{
			get
			{
				return _btn_textedit;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = btn_textedit_Click;
				if (_btn_textedit != null)
				{
					_btn_textedit.Click -= value2;
				}
				_btn_textedit = value;
				if (_btn_textedit != null)
				{
					_btn_textedit.Click += value2;
				}
			}
		}

		private NumericUpDown _nud_fontsize;

		internal virtual NumericUpDown nud_fontsize
		{
			get
			{
				return _nud_fontsize;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_nud_fontsize = value;
			}
		}

		private Panel _Panel3;

		internal virtual Panel Panel3
		{
			get
			{
				return _Panel3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Panel3 = value;
			}
		}

		private RadioButton _rbtn_fontsize_l;

		internal virtual RadioButton rbtn_fontsize_l
		{
			get
			{
				return _rbtn_fontsize_l;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_rbtn_fontsize_l = value;
			}
		}

		private RadioButton _rbtn_fontsize_m;

		internal virtual RadioButton rbtn_fontsize_m
		{
			get
			{
				return _rbtn_fontsize_m;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_rbtn_fontsize_m = value;
			}
		}

		private RadioButton _rbtn_fontsize_s;

		internal virtual RadioButton rbtn_fontsize_s
		{
			get
			{
				return _rbtn_fontsize_s;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_rbtn_fontsize_s = value;
			}
		}

		private ComboBox _cbbx_fontname;

		internal virtual ComboBox cbbx_fontname
		{
			get
			{
				return _cbbx_fontname;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = cbbx_fontname_SelectedIndexChanged;
				EventHandler value3 = cbbx_fontname_Leave;
				if (_cbbx_fontname != null)
				{
					_cbbx_fontname.SelectedIndexChanged -= value2;
					_cbbx_fontname.Leave -= value3;
				}
				_cbbx_fontname = value;
				if (_cbbx_fontname != null)
				{
					_cbbx_fontname.SelectedIndexChanged += value2;
					_cbbx_fontname.Leave += value3;
				}
			}
		}

		private ComboBox _cbbx_fontsize;

		internal virtual ComboBox cbbx_fontsize
		{
			get
			{
				return _cbbx_fontsize;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = cbbx_fontsize_SelectedIndexChanged;
				KeyPressEventHandler value3 = cbbx_fontsize_KeyPress;
				EventHandler value4 = cbbx_fontsize_Leave;
				if (_cbbx_fontsize != null)
				{
					_cbbx_fontsize.SelectedIndexChanged -= value2;
					_cbbx_fontsize.KeyPress -= value3;
					_cbbx_fontsize.Leave -= value4;
				}
				_cbbx_fontsize = value;
				if (_cbbx_fontsize != null)
				{
					_cbbx_fontsize.SelectedIndexChanged += value2;
					_cbbx_fontsize.KeyPress += value3;
					_cbbx_fontsize.Leave += value4;
				}
			}
		}

		private Panel _pnl_linemenu;

		internal virtual Panel pnl_linemenu
		{
			get
			{
				return _pnl_linemenu;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pnl_linemenu = value;
			}
		}

		private Panel _pnl_arrowangle;

		internal virtual Panel pnl_arrowangle
		{
			get
			{
				return _pnl_arrowangle;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pnl_arrowangle = value;
			}
		}

		private PictureBox _pbx_obtuse;

		internal virtual PictureBox pbx_obtuse
		{
			get
			{
				return _pbx_obtuse;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = pbx_arrow_obtuse_Click;
				if (_pbx_obtuse != null)
				{
					_pbx_obtuse.Click -= value2;
				}
				_pbx_obtuse = value;
				if (_pbx_obtuse != null)
				{
					_pbx_obtuse.Click += value2;
				}
			}
		}

		private PictureBox _pbx_normal;

		internal virtual PictureBox pbx_normal
		{
			get
			{
				return _pbx_normal;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = pbx_arrow_normal_Click;
				if (_pbx_normal != null)
				{
					_pbx_normal.Click -= value2;
				}
				_pbx_normal = value;
				if (_pbx_normal != null)
				{
					_pbx_normal.Click += value2;
				}
			}
		}

		private PictureBox _pbx_acute;

		internal virtual PictureBox pbx_acute
		{
			get
			{
				return _pbx_acute;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = pbx_arrow_acute_Click;
				if (_pbx_acute != null)
				{
					_pbx_acute.Click -= value2;
				}
				_pbx_acute = value;
				if (_pbx_acute != null)
				{
					_pbx_acute.Click += value2;
				}
			}
		}

		private Panel _pnl_linewidth;

		internal virtual Panel pnl_linewidth
		{
			get
			{
				return _pnl_linewidth;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pnl_linewidth = value;
			}
		}

		private Panel _pnl_linewidth12;

		internal virtual Panel pnl_linewidth12
		{
			get
			{
				return _pnl_linewidth12;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = pnl_linewidth_Click;
				if (_pnl_linewidth12 != null)
				{
					_pnl_linewidth12.Click -= value2;
				}
				_pnl_linewidth12 = value;
				if (_pnl_linewidth12 != null)
				{
					_pnl_linewidth12.Click += value2;
				}
			}
		}

		private Label _Label18;

		internal virtual Label Label18
		{
			get
			{
				return _Label18;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label18 = value;
			}
		}

		private Panel _pnl_linewidth3;

		internal virtual Panel pnl_linewidth3
		{
			get
			{
				return _pnl_linewidth3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = pnl_linewidth_Click;
				if (_pnl_linewidth3 != null)
				{
					_pnl_linewidth3.Click -= value2;
				}
				_pnl_linewidth3 = value;
				if (_pnl_linewidth3 != null)
				{
					_pnl_linewidth3.Click += value2;
				}
			}
		}

		private Label _Label16;

		internal virtual Label Label16
		{
			get
			{
				return _Label16;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label16 = value;
			}
		}

		private Panel _pnl_linewidth7;

		internal virtual Panel pnl_linewidth7
		{
			get
			{
				return _pnl_linewidth7;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = pnl_linewidth_Click;
				if (_pnl_linewidth7 != null)
				{
					_pnl_linewidth7.Click -= value2;
				}
				_pnl_linewidth7 = value;
				if (_pnl_linewidth7 != null)
				{
					_pnl_linewidth7.Click += value2;
				}
			}
		}

		private Label _Label17;

		internal virtual Label Label17
		{
			get
			{
				return _Label17;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label17 = value;
			}
		}

		private Panel _pnl_linewidth20;

		internal virtual Panel pnl_linewidth20
		{
			get
			{
				return _pnl_linewidth20;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = pnl_linewidth_Click;
				if (_pnl_linewidth20 != null)
				{
					_pnl_linewidth20.Click -= value2;
				}
				_pnl_linewidth20 = value;
				if (_pnl_linewidth20 != null)
				{
					_pnl_linewidth20.Click += value2;
				}
			}
		}

		private Label _Label19;

		internal virtual Label Label19
		{
			get
			{
				return _Label19;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label19 = value;
			}
		}

		private Panel _Panel15;

		internal virtual Panel Panel15
		{
			get
			{
				return _Panel15;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Panel15 = value;
			}
		}

		private Panel _pnl_linecolor;

		internal virtual Panel pnl_linecolor
		{
			get
			{
				return _pnl_linecolor;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pnl_linecolor = value;
			}
		}

		private Label _Label11;

		internal virtual Label Label11
		{
			get
			{
				return _Label11;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label11 = value;
			}
		}

		private PictureBox _pbx_linecolor;

		internal virtual PictureBox pbx_linecolor
		{
			get
			{
				return _pbx_linecolor;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pbx_linecolor = value;
			}
		}

		private Label _Label20;

		internal virtual Label Label20
		{
			get
			{
				return _Label20;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label20 = value;
			}
		}

		private PictureBox _pbx_palette_white;

		internal virtual PictureBox pbx_palette_white
		{
			get
			{
				return _pbx_palette_white;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = pbx_palette_Click;
				if (_pbx_palette_white != null)
				{
					_pbx_palette_white.Click -= value2;
				}
				_pbx_palette_white = value;
				if (_pbx_palette_white != null)
				{
					_pbx_palette_white.Click += value2;
				}
			}
		}

		private PictureBox _pbx_palette_green;

		internal virtual PictureBox pbx_palette_green
		{
			get
			{
				return _pbx_palette_green;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = pbx_palette_Click;
				if (_pbx_palette_green != null)
				{
					_pbx_palette_green.Click -= value2;
				}
				_pbx_palette_green = value;
				if (_pbx_palette_green != null)
				{
					_pbx_palette_green.Click += value2;
				}
			}
		}

		private PictureBox _pbx_palette_yellow;

		internal virtual PictureBox pbx_palette_yellow
		{
			get
			{
				return _pbx_palette_yellow;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = pbx_palette_Click;
				if (_pbx_palette_yellow != null)
				{
					_pbx_palette_yellow.Click -= value2;
				}
				_pbx_palette_yellow = value;
				if (_pbx_palette_yellow != null)
				{
					_pbx_palette_yellow.Click += value2;
				}
			}
		}

		private PictureBox _pbx_palette_black;

		internal virtual PictureBox pbx_palette_black
		{
			get
			{
				return _pbx_palette_black;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = pbx_palette_Click;
				if (_pbx_palette_black != null)
				{
					_pbx_palette_black.Click -= value2;
				}
				_pbx_palette_black = value;
				if (_pbx_palette_black != null)
				{
					_pbx_palette_black.Click += value2;
				}
			}
		}

		private PictureBox _pbx_palette_blue;

		internal virtual PictureBox pbx_palette_blue
		{
			get
			{
				return _pbx_palette_blue;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = pbx_palette_Click;
				if (_pbx_palette_blue != null)
				{
					_pbx_palette_blue.Click -= value2;
				}
				_pbx_palette_blue = value;
				if (_pbx_palette_blue != null)
				{
					_pbx_palette_blue.Click += value2;
				}
			}
		}

		private PictureBox _pbx_palette_red;

		internal virtual PictureBox pbx_palette_red
		{
			get
			{
				return _pbx_palette_red;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = pbx_palette_Click;
				if (_pbx_palette_red != null)
				{
					_pbx_palette_red.Click -= value2;
				}
				_pbx_palette_red = value;
				if (_pbx_palette_red != null)
				{
					_pbx_palette_red.Click += value2;
				}
			}
		}

		private Panel _pnl_anntatoin_switch;

		internal virtual Panel pnl_anntatoin_switch
		{
			get
			{
				return _pnl_anntatoin_switch;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pnl_anntatoin_switch = value;
			}
		}

		private RadioButton _rbtn_anno_off;

		internal virtual RadioButton rbtn_anno_off
		{
			get
			{
				return _rbtn_anno_off;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = rbtn_anno_off_Click;
				if (_rbtn_anno_off != null)
				{
					_rbtn_anno_off.Click -= value2;
				}
				_rbtn_anno_off = value;
				if (_rbtn_anno_off != null)
				{
					_rbtn_anno_off.Click += value2;
				}
			}
		}

		private RadioButton _rbtn_anno_on;

		internal virtual RadioButton rbtn_anno_on
		{
			get
			{
				return _rbtn_anno_on;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = rbtn_anno_on_Click;
				if (_rbtn_anno_on != null)
				{
					_rbtn_anno_on.Click -= value2;
				}
				_rbtn_anno_on = value;
				if (_rbtn_anno_on != null)
				{
					_rbtn_anno_on.Click += value2;
				}
			}
		}

		private Panel _Panel5;

		internal virtual Panel Panel5
		{
			get
			{
				return _Panel5;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Panel5 = value;
			}
		}

		private Button _btn_p2_cancel;

		internal virtual Button btn_p2_cancel
		{
			get
			{
				return _btn_p2_cancel;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = btn_p1_cancel_Click;
				if (_btn_p2_cancel != null)
				{
					_btn_p2_cancel.Click -= value2;
				}
				_btn_p2_cancel = value;
				if (_btn_p2_cancel != null)
				{
					_btn_p2_cancel.Click += value2;
				}
			}
		}

		private Button _btn_p2_add;

		internal virtual Button btn_p2_add
		{
			get
			{
				return _btn_p2_add;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = btn_p2_add_Click;
				if (_btn_p2_add != null)
				{
					_btn_p2_add.Click -= value2;
				}
				_btn_p2_add = value;
				if (_btn_p2_add != null)
				{
					_btn_p2_add.Click += value2;
				}
			}
		}

		private Button _Button11;

		internal virtual Button Button11
		{
			get
			{
				return _Button11;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Button11 = value;
			}
		}

		private Button _btn_dummy;

		internal virtual Button btn_dummy
		{
			get
			{
				return _btn_dummy;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_btn_dummy = value;
			}
		}

		private Button _btn_p2_edit;

		internal virtual Button btn_p2_edit
		{
			get
			{
				return _btn_p2_edit;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = btn_p2_edit_Click;
				if (_btn_p2_edit != null)
				{
					_btn_p2_edit.Click -= value2;
				}
				_btn_p2_edit = value;
				if (_btn_p2_edit != null)
				{
					_btn_p2_edit.Click += value2;
				}
			}
		}

		private GroupBox _gbx_DEBUG;

		internal virtual GroupBox gbx_DEBUG
		{
			get
			{
				return _gbx_DEBUG;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_gbx_DEBUG = value;
			}
		}

		private Button _Button2;

		internal virtual Button Button2
		{
			get
			{
				return _Button2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Button2 = value;
			}
		}

		private Newtone.ImageKit.Win.ImageKit _ImageKit1;

		internal virtual Newtone.ImageKit.Win.ImageKit ImageKit1
		{
			get
			{
				return _ImageKit1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				MouseEventHandler value2 = ImageKit1_MouseUp;
				MouseEventHandler value3 = ImageKit1_MouseMove;
				DragEventHandler value4 = ImageKit1_DragDrop;
				MouseEventHandler value5 = ImageKit1_MouseDown;
				DragEventHandler value6 = ImageKit1_DragEnter;
				KeyEventHandler value7 = ImageKit1_KeyDown;
				if (_ImageKit1 != null)
				{
					_ImageKit1.MouseUp -= value2;
					_ImageKit1.MouseMove -= value3;
					_ImageKit1.DragDrop -= value4;
					_ImageKit1.MouseDown -= value5;
					_ImageKit1.DragEnter -= value6;
					_ImageKit1.KeyDown -= value7;
				}
				_ImageKit1 = value;
				if (_ImageKit1 != null)
				{
					_ImageKit1.MouseUp += value2;
					_ImageKit1.MouseMove += value3;
					_ImageKit1.DragDrop += value4;
					_ImageKit1.MouseDown += value5;
					_ImageKit1.DragEnter += value6;
					_ImageKit1.KeyDown += value7;
				}
			}
		}

		private ContextMenuStrip _ContextMenuStrip1;

		internal virtual ContextMenuStrip ContextMenuStrip1
		{
			get
			{
				return _ContextMenuStrip1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_ContextMenuStrip1 = value;
			}
		}

		private ToolStripMenuItem _context_item_movefront;

		internal virtual ToolStripMenuItem context_item_movefront
		{
			get
			{
				return _context_item_movefront;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = context_item_movefront_Click;
				if (_context_item_movefront != null)
				{
					_context_item_movefront.Click -= value2;
				}
				_context_item_movefront = value;
				if (_context_item_movefront != null)
				{
					_context_item_movefront.Click += value2;
				}
			}
		}

		private ToolStripMenuItem _context_item_moveforwardone;

		internal virtual ToolStripMenuItem context_item_moveforwardone
		{
			get
			{
				return _context_item_moveforwardone;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = context_item_moveforwardone_Click;
				if (_context_item_moveforwardone != null)
				{
					_context_item_moveforwardone.Click -= value2;
				}
				_context_item_moveforwardone = value;
				if (_context_item_moveforwardone != null)
				{
					_context_item_moveforwardone.Click += value2;
				}
			}
		}

		private ToolStripMenuItem _context_item_movebackone;

		internal virtual ToolStripMenuItem context_item_movebackone
		{
			get
			{
				return _context_item_movebackone;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = context_item_movebackone_Click;
				if (_context_item_movebackone != null)
				{
					_context_item_movebackone.Click -= value2;
				}
				_context_item_movebackone = value;
				if (_context_item_movebackone != null)
				{
					_context_item_movebackone.Click += value2;
				}
			}
		}

		private ToolStripMenuItem _context_item_moveback;

		internal virtual ToolStripMenuItem context_item_moveback
		{
			get
			{
				return _context_item_moveback;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = context_item_moveback_Click;
				if (_context_item_moveback != null)
				{
					_context_item_moveback.Click -= value2;
				}
				_context_item_moveback = value;
				if (_context_item_moveback != null)
				{
					_context_item_moveback.Click += value2;
				}
			}
		}

		private ToolStripMenuItem _context_item_delete;

		internal virtual ToolStripMenuItem context_item_delete
		{
			get
			{
				return _context_item_delete;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = context_item_delete_Click;
				if (_context_item_delete != null)
				{
					_context_item_delete.Click -= value2;
				}
				_context_item_delete = value;
				if (_context_item_delete != null)
				{
					_context_item_delete.Click += value2;
				}
			}
		}

		private ToolStripMenuItem _context_item_textsetting;

		internal virtual ToolStripMenuItem context_item_textsetting
		{
			get
			{
				return _context_item_textsetting;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_context_item_textsetting = value;
			}
		}

		private VScrollBar _VScrollBar1;

		internal virtual VScrollBar VScrollBar1
		{
			get
			{
				return _VScrollBar1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_VScrollBar1 = value;
			}
		}

		private Button _Button1;

		internal virtual Button Button1
		{
			get
			{
				return _Button1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Button1 = value;
			}
		}

		private Label _lbl_p1_msg_none_user;

		internal virtual Label lbl_p1_msg_none_user
		{
			get
			{
				return _lbl_p1_msg_none_user;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_p1_msg_none_user = value;
			}
		}

		private Panel _pnl_med_term;

		internal virtual Panel pnl_med_term
		{
			get
			{
				return _pnl_med_term;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pnl_med_term = value;
			}
		}

		private C1.Win.C1FlexGrid.C1FlexGrid _c1fg_med_term;

		internal virtual C1.Win.C1FlexGrid.C1FlexGrid c1fg_med_term
		{
			get
			{
				return _c1fg_med_term;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				MouseEventHandler value2 = c1fg_med_term_MouseDoubleClick;
				MouseEventHandler value3 = c1fg_med_term_MouseUp;
				MouseEventHandler value4 = c1fg_med_term_MouseMove;
				MouseEventHandler value5 = c1fg_med_term_MouseDown;
				if (_c1fg_med_term != null)
				{
					_c1fg_med_term.MouseDoubleClick -= value2;
					_c1fg_med_term.MouseUp -= value3;
					_c1fg_med_term.MouseMove -= value4;
					_c1fg_med_term.MouseDown -= value5;
				}
				_c1fg_med_term = value;
				if (_c1fg_med_term != null)
				{
					_c1fg_med_term.MouseDoubleClick += value2;
					_c1fg_med_term.MouseUp += value3;
					_c1fg_med_term.MouseMove += value4;
					_c1fg_med_term.MouseDown += value5;
				}
			}
		}

		private GroupBox _GroupBox1;

		internal virtual GroupBox GroupBox1
		{
			get
			{
				return _GroupBox1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_GroupBox1 = value;
			}
		}

		private RadioButton _rbtn_med_record;

		internal virtual RadioButton rbtn_med_record
		{
			get
			{
				return _rbtn_med_record;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_rbtn_med_record = value;
			}
		}

		private RadioButton _rbtn_diagnosis;

		internal virtual RadioButton rbtn_diagnosis
		{
			get
			{
				return _rbtn_diagnosis;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_rbtn_diagnosis = value;
			}
		}

		private RadioButton _rbtn_symptom;

		internal virtual RadioButton rbtn_symptom
		{
			get
			{
				return _rbtn_symptom;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_rbtn_symptom = value;
			}
		}

		private RadioButton _rbtn_chf_comp;

		internal virtual RadioButton rbtn_chf_comp
		{
			get
			{
				return _rbtn_chf_comp;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_rbtn_chf_comp = value;
			}
		}

		private ComboBox _cbbx_med_term_category;

		internal virtual ComboBox cbbx_med_term_category
		{
			get
			{
				return _cbbx_med_term_category;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = cbbx_med_term_category_SelectedIndexChanged;
				if (_cbbx_med_term_category != null)
				{
					_cbbx_med_term_category.SelectedIndexChanged -= value2;
				}
				_cbbx_med_term_category = value;
				if (_cbbx_med_term_category != null)
				{
					_cbbx_med_term_category.SelectedIndexChanged += value2;
				}
			}
		}

		private Label _Label3;

		internal virtual Label Label3
		{
			get
			{
				return _Label3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label3 = value;
			}
		}

		private Button _Button3;

		internal virtual Button Button3
		{
			get
			{
				return _Button3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Button3 = value;
			}
		}

		private GroupBox _gbx_DEBUG_99;

		internal virtual GroupBox gbx_DEBUG_99
		{
			get
			{
				return _gbx_DEBUG_99;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_gbx_DEBUG_99 = value;
			}
		}

		private Label _Label2;

		internal virtual Label Label2
		{
			get
			{
				return _Label2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label2 = value;
			}
		}

		private Button _Button4;

		internal virtual Button Button4
		{
			get
			{
				return _Button4;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Button4 = value;
			}
		}

		private GroupBox _gbx_p1_user_img_add;

		internal virtual GroupBox gbx_p1_user_img_add
		{
			get
			{
				return _gbx_p1_user_img_add;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_gbx_p1_user_img_add = value;
			}
		}

		private Label _Label6;

		internal virtual Label Label6
		{
			get
			{
				return _Label6;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label6 = value;
			}
		}

		private Label _Label7;

		internal virtual Label Label7
		{
			get
			{
				return _Label7;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label7 = value;
			}
		}

		private Label _lbl_p1_user_img_count;

		internal virtual Label lbl_p1_user_img_count
		{
			get
			{
				return _lbl_p1_user_img_count;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_p1_user_img_count = value;
			}
		}

		[DebuggerNonUserCode()]
		protected override void Dispose(bool disposing)
		{
			try
			{
				if (disposing && components != null)
				{
					components.Dispose();
				}
			}
			finally
			{
				base.Dispose(disposing);
			}
		}

	}
}
