/*
 * A Windows Forms user control that shows a preview image and labels for one image file,
 * identified by ImgFullFilename and ImgFullFileNo. Each child control is kept in a private field
 * and reached through a property. Each property setter unhooks handlers from the old control and
 * hooks them onto the new one, so swapping a control moves its subscriptions with it. Clicks on
 * the image, on each lbl_img_ label and on lbl_error all go to pbx_img_Click. The delete button
 * and the output-file picture raise Delete and SaveFile to the parent, with this control as
 * sender. A right press on the image acts only when this control's path matches the active
 * filename reported by g_Thumbs.
 */
using System;
using System.Collections.Generic;
using System.Runtime.CompilerServices;
using System.Windows.Forms;


namespace EvviZo
{
	/// <summary>
	/// プレビュー画像と画像ファイル情報を表示するユーザーコントロール
	/// </summary>
	[global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
	public partial class UserCtrlImageData : UserControl
	{
		/// <summary>
		/// Every delegate here has the standard (object, EventArgs) shape. Handlers can therefore
		/// cast sender back to UserCtrlImageData, because each raise site passes this rather than
		/// the child control that was clicked.
		/// </summary>
		public delegate void DeleteEventHandler(object sender, EventArgs e);
		public delegate void EditImageEventHandler(object sender, EventArgs e);
		public delegate void ShowMovieEventHandler(object sender, EventArgs e);
		public delegate void SaveFileEventHandler(object sender, EventArgs e);
		public delegate void ShowPdfEventHandler(object sender, EventArgs e);
		internal delegate void EditSchemaEventHandler(object sender, EventArgs e);
		internal delegate void MouseRightClickEventHandler_Thumb(object sender, EventArgs e);

		// components member for .Net-Designer
		private global::System.ComponentModel.IContainer components;

		/// <summary>
		/// The AccessedThroughProperty attribute ties each underscored backing field to the
		/// property of the named name. Code should assign the property, not the field, or the event
		/// wiring done in the setters is skipped.
		/// </summary>
		[AccessedThroughProperty("btn_del")]
		private Button btn_del_;
		[AccessedThroughProperty("pbx_img")]
		private PictureBox pbx_img_;
		[AccessedThroughProperty("lbl_img_filename")]
		private Label lbl_img_filename_;
		[AccessedThroughProperty("lbl_img_date")]
		private Label lbl_img_date_;
		[AccessedThroughProperty("lbl_img_category")]
		private Label lbl_img_category_;
		[AccessedThroughProperty("lbl_img_large_group")]
		private Label lbl_img_large_group_;
		[AccessedThroughProperty("lbl_img_small_group")]
		private Label lbl_img_small_group_;
		[AccessedThroughProperty("lbl_img_etc")]
		private Label lbl_img_etc_;
		[AccessedThroughProperty("lbl_img_comment")]
		private Label lbl_img_comment_;
		[AccessedThroughProperty("pnl_imgback")]
		private PanelEx pnl_imgback_;
		[AccessedThroughProperty("pbx_output_file")]
		private PictureBox pbx_output_file_;
		[AccessedThroughProperty("pnl_parfo_R")]
		private Panel pnl_parfo_R_;
		[AccessedThroughProperty("Panel10")]
		private Panel Panel10_;
		[AccessedThroughProperty("Panel11")]
		private Panel Panel11_;
		[AccessedThroughProperty("Panel12")]
		private Panel Panel12_;
		[AccessedThroughProperty("Panel13")]
		private Panel Panel13_;
		[AccessedThroughProperty("Panel14")]
		private Panel Panel14_;
		[AccessedThroughProperty("Panel16")]
		private Panel Panel16_;
		[AccessedThroughProperty("pnl_parfo_L")]
		private Panel pnl_parfo_L_;
		[AccessedThroughProperty("Panel7")]
		private Panel Panel7_;
		[AccessedThroughProperty("Panel6")]
		private Panel Panel6_;
		[AccessedThroughProperty("Panel5")]
		private Panel Panel5_;
		[AccessedThroughProperty("Panel4")]
		private Panel Panel4_;
		[AccessedThroughProperty("Panel3")]
		private Panel Panel3_;
		[AccessedThroughProperty("Panel2")]
		private Panel Panel2_;
		[AccessedThroughProperty("lbl_error")]
		private Label lbl_error_;
		[AccessedThroughProperty("LabelEx1")]
		private LabelEx LabelEx1_;
		[AccessedThroughProperty("LabelEx2")]
		private LabelEx LabelEx2_;

		public UserCtrlImageData()
		{
			// The control's own Enter and Leave use the same focus handlers that btn_del and
			// pnl_imgback hook. Focus moving into or out of any of these three reaches
			// OnForcusEnter and OnForcusLeave.
			Enter += new EventHandler(OnForcusEnter);
			Leave += new EventHandler(OnForcusLeave);

			Load += new EventHandler(UserCtrlImageData_Load);

			// The path starts as an empty string rather than null, so the string comparison in
			// pbx_img_MouseDown always has a defined value before a file is assigned.
			m_ImgFullFilename = "";
			m_ImgFullFileNo = 0;

			m_IsToggle = false;

			// The fields above are set before InitializeComponent, so they already have their
			// starting values while the child controls are being created and wired.
			InitializeComponent();
		}
		//UserControl overrides dispose to clean up the component list
		[global::System.Diagnostics.DebuggerNonUserCode()]
		protected override void Dispose(bool disposing)
		{
			// The finally block makes sure base.Dispose still runs when disposing the component
			// container throws.
			try
			{
				// The container is released only on an explicit Dispose (disposing is true), not
				// from a finalizer, and only if the designer created one.
				if ((disposing)  &&  (components != null))
				{
					components.Dispose();
				}
			}
			finally
			{
				base.Dispose(disposing);
			}
		}

		// for .Net-Designer
		internal virtual Button btn_del
		{
			get
			{
				object ret;

				ret = btn_del_;
				return (Button)ret;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// New delegate instances are built on each set. Removal still works because
				// delegate equality compares target and method, not the instance.
				EventHandler eventHandler = new EventHandler(OnForcusLeave);
				EventHandler eventHandler1 = new EventHandler(OnForcusEnter);
				EventHandler eventHandler2 = new EventHandler(btn_del_Click);

				// Unhooking the old button first stops a replaced button from still raising Delete
				// or the focus handlers after it has been swapped out.
				if (btn_del_ != null)
				{
					btn_del_.Leave -= eventHandler;
					btn_del_.Enter -= eventHandler1;
					btn_del_.Click -= eventHandler2;
				}

				btn_del_ = value;

				if (btn_del_ != null)
				{
					btn_del_.Leave += eventHandler;
					btn_del_.Enter += eventHandler1;
					btn_del_.Click += eventHandler2;
				}
			}
		}

		// for .Net-Designer
		internal virtual PictureBox pbx_img
		{
			get
			{
				object ret = pbx_img_;
				return (PictureBox)ret;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = new EventHandler(pbx_img_Click);
				// Besides the shared click handler, the image also takes double-clicks through
				// MoviePictureBox_MouseDoubleClick and mouse presses through pbx_img_MouseDown.
				// pbx_img_MouseDown acts only on the right button.
				MouseEventHandler eventHandler1 = new MouseEventHandler(MoviePictureBox_MouseDoubleClick);
				MouseEventHandler eventHandler2 = new MouseEventHandler(pbx_img_MouseDown);

				if ((pbx_img_ != null))
				{
					pbx_img_.Click -= eventHandler;
					pbx_img_.MouseDoubleClick -= eventHandler1;
					pbx_img_.MouseDown -= eventHandler2;
				}

				pbx_img_ = value;

				if ((pbx_img_ != null))
				{
					pbx_img_.Click += eventHandler;
					pbx_img_.MouseDoubleClick += eventHandler1;
					pbx_img_.MouseDown += eventHandler2;
				}			
			}
		}

		// for .Net-Designer
		internal virtual Label lbl_img_filename
		{
			get
			{
				object ret = lbl_img_filename_;
				return (Label)ret;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// Routing this label's click to pbx_img_Click makes a click on the file name act
				// the same as a click on the preview image. The date, category, group, etc,
				// comment and error labels below follow the same pattern.
				EventHandler eventHandler = new EventHandler(pbx_img_Click);

				if ((lbl_img_filename_ != null))
				{
					lbl_img_filename_.Click -= eventHandler;
				}

				lbl_img_filename_ = value;

				if ((lbl_img_filename_ != null))
				{
					lbl_img_filename_.Click += eventHandler;
				}

			}
		}

		// for .Net-Designer
		internal virtual Label lbl_img_date
		{
			get
			{
				object ret = lbl_img_date_;
				return (Label)ret;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = new EventHandler(pbx_img_Click);

				if ((lbl_img_date_ != null))
				{
					lbl_img_date_.Click -= eventHandler;
				}

				lbl_img_date_ = value;

				if ((lbl_img_date_ != null))
				{
					lbl_img_date_.Click += eventHandler;
				}

			}
		}
        
		// for .Net-Designer
		internal virtual Label lbl_img_category
		{
			get
			{
				object ret = lbl_img_category_;
				return (Label)ret;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = new EventHandler(pbx_img_Click);

				if ((lbl_img_category_ != null))
				{
					lbl_img_category_.Click -= eventHandler;
				}

				lbl_img_category_ = value;

				if ((lbl_img_category_ != null))
				{
					lbl_img_category_.Click += eventHandler;
				}

			}
		}

		// for .Net-Designer
		internal virtual Label lbl_img_large_group
		{
			get
			{
				object ret = lbl_img_large_group_;
				return (Label)ret;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = new EventHandler(pbx_img_Click);

				if ((lbl_img_large_group_ != null))
				{
					lbl_img_large_group_.Click -= eventHandler;
				}

				lbl_img_large_group_ = value;

				if ((lbl_img_large_group_ != null))
				{
					lbl_img_large_group_.Click += eventHandler;
				}

			}
		}

		// for .Net-Designer
		internal virtual Label lbl_img_small_group
		{
			get
			{
				object ret = lbl_img_small_group_;
				return (Label)ret;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = new EventHandler(pbx_img_Click);

				if ((lbl_img_small_group_ != null))
				{
					lbl_img_small_group_.Click -= eventHandler;
				}

				lbl_img_small_group_ = value;

				if ((lbl_img_small_group_ != null))
				{
					lbl_img_small_group_.Click += eventHandler;
				}

			}
		}

		// for .Net-Designer
		internal virtual Label lbl_img_etc
		{
			get
			{
				object ret = lbl_img_etc_;
				return (Label)ret;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = new EventHandler(pbx_img_Click);

				if ((lbl_img_etc_ != null))
				{
					lbl_img_etc_.Click -= eventHandler;
				}

				lbl_img_etc_ = value;

				if ((lbl_img_etc_ != null))
				{
					lbl_img_etc_.Click += eventHandler;
				}

			}
		}

		// for .Net-Designer
		internal virtual Label lbl_img_comment
		{
			get
			{
				object ret = lbl_img_comment_;
				return (Label)ret;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = new EventHandler(pbx_img_Click);

				if ((lbl_img_comment_ != null))
				{
					lbl_img_comment_.Click -= eventHandler;
				}

				lbl_img_comment_ = value;

				if ((lbl_img_comment_ != null))
				{
					lbl_img_comment_.Click += eventHandler;
				}

			}
		}

		// for .Net-Designer
		internal virtual PanelEx pnl_imgback
		{
			get
			{
				object ret = pnl_imgback_;
				return (PanelEx)ret;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// Only this panel hooks Paint. It also forwards focus changes just as btn_del
				// does.
				PaintEventHandler eventHandler = new PaintEventHandler(pnl_imgback_Paint);
				EventHandler eventHandler1 = new EventHandler(OnForcusLeave);
				EventHandler eventHandler2 = new EventHandler(OnForcusEnter);

				if ((pnl_imgback_ != null))
				{
					pnl_imgback_.Paint -= eventHandler;
					pnl_imgback_.Leave -= eventHandler1;
					pnl_imgback_.Enter -= eventHandler2;
				}

				pnl_imgback_ = value;

				if ((pnl_imgback_ != null))
				{
					pnl_imgback_.Paint += eventHandler;
					pnl_imgback_.Leave += eventHandler1;
					pnl_imgback_.Enter += eventHandler2;
				}
			}
		}

		// for .Net-Designer
		internal virtual PictureBox pbx_output_file
		{
			get
			{
				object ret = pbx_output_file_;
				return (PictureBox)ret;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// A click on this picture raises SaveFile to the parent through
				// pbx_output_file_Click.
				EventHandler eventHandler = new EventHandler(pbx_output_file_Click);

				if ((pbx_output_file_ != null))
				{
					pbx_output_file_.Click -= eventHandler;
				}

				pbx_output_file_ = value;

				if ((pbx_output_file_ != null))
				{
					pbx_output_file_.Click += eventHandler;
				}

			}
		}

		/// <summary>
		/// The layout panels and the two LabelEx controls carry no handlers. Their setters only
		/// store the reference, with the instance lock given by Synchronized.
		/// </summary>
		internal virtual Panel pnl_parfo_R
		{
			get { return pnl_parfo_R_; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { pnl_parfo_R_ = value; }
		}
		internal virtual Panel Panel10
		{
			get { return Panel10_; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { Panel10_ = value; }
		}
        internal virtual Panel Panel11
        {
            get { return Panel11_; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { Panel11_ = value; }
        }

        internal virtual Panel Panel12
        {
            get { return Panel12_; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { Panel12_ = value; }
        }

        internal virtual Panel Panel13
        {
            get { return Panel13_; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { Panel13_ = value; }
        }

        internal virtual Panel Panel14
        {
            get { return Panel14_; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { Panel14_ = value; }
        }

        internal virtual Panel Panel16
        {
            get { return Panel16_; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { Panel16_ = value; }
        }
		internal virtual Panel pnl_parfo_L
		{
			get { return pnl_parfo_L_; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { pnl_parfo_L_ = value; }
		}
		internal virtual Panel Panel7
		{
			get { return Panel7_; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { Panel7_ = value; }
		}
		internal virtual Panel Panel6
		{
			get { return Panel6_; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { Panel6_ = value; }
		}
		internal virtual Panel Panel5
		{
			get { return Panel5_; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { Panel5_ = value; }
		}
		internal virtual Panel Panel4
		{
			get { return Panel4_; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { Panel4_ = value; }
		}
		internal virtual Panel Panel3
		{
			get { return Panel3_; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { Panel3_ = value; }
		}
		internal virtual Panel Panel2
		{
			get { return Panel2_; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { Panel2_ = value; }
		}

		internal virtual Label lbl_error
		{
			get
			{
				object ret = lbl_error_;
				return (Label)ret;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = new EventHandler(pbx_img_Click);

				if ((lbl_error_ != null))
				{
					lbl_error_.Click -= eventHandler;
				}

				lbl_error_ = value;

				if ((lbl_error_ != null))
				{
					lbl_error_.Click += eventHandler;
				}
			}
		}

		internal virtual LabelEx LabelEx1
		{
			get { return LabelEx1_; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { LabelEx1_ = value; }
		}
		internal virtual LabelEx LabelEx2
		{
			get { return LabelEx2_; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { LabelEx2_ = value; }
		}

		/// <summary>
		/// ImgFullFilename is compared with the active filename in pbx_img_MouseDown. Two controls
		/// holding the same path would both count as the active thumbnail.
		/// </summary>
		private string m_ImgFullFilename;			// 親フォルダまで含んだファイルの絶対パス（拡張子付） 
		/// <summary>
		/// ImgFullFileNo starts at 0 and changes only through the ImgFullFileNo property.
		/// </summary>
		private int m_ImgFullFileNo;
		private bool m_IsToggle;
		/// <summary>
		/// Each backing delegate stays null until a handler is added, and returns to null once the
		/// last handler is removed. That is why every raise site checks for null first.
		/// </summary>
		private DeleteEventHandler DeleteEvent;								// AddHandler user contrlol -> parent control
		private EditImageEventHandler EditImageEvent;						// AddHandler user contrlol  -> parent control
		private ShowMovieEventHandler ShowMovieEvent;						// AddHandler user contrlol  -> parent control
		private SaveFileEventHandler SaveFileEvent;							// AddHandler user contrlol  -> parent control
		private ShowPdfEventHandler ShowPdfEvent;							// AddHandler user contrlol  -> parent control

		internal string ImgFullFilename
		{
			get { return m_ImgFullFilename; }
			set { m_ImgFullFilename = value; }
		}

		internal int ImgFullFileNo
		{
			get { return m_ImgFullFileNo; }
			set { m_ImgFullFileNo = value; }
		}

		/// <summary>
		/// Delegate.Combine with a null current value just returns the added handler. Adding the
		/// same handler twice makes it run twice per raise, and a Remove takes out one copy.
		/// Synchronized locks on this instance, so concurrent add and remove calls do not lose
		/// handlers.
		/// </summary>
		public event DeleteEventHandler Delete
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add { DeleteEvent = (DeleteEventHandler)Delegate.Combine(DeleteEvent, value); }
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove { DeleteEvent = (DeleteEventHandler)Delegate.Remove(DeleteEvent, value); }
		}

		public event EditImageEventHandler EditImage
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add { EditImageEvent = (EditImageEventHandler)Delegate.Combine(EditImageEvent, value); }
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove { EditImageEvent = (EditImageEventHandler)Delegate.Remove(EditImageEvent, value); }
		}

		public event ShowMovieEventHandler ShowMovie
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add { ShowMovieEvent = (ShowMovieEventHandler)Delegate.Combine(ShowMovieEvent, value); }
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove { ShowMovieEvent = (ShowMovieEventHandler)Delegate.Remove(ShowMovieEvent, value); }
		}

		public event SaveFileEventHandler SaveFile
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add { SaveFileEvent = (SaveFileEventHandler)Delegate.Combine(SaveFileEvent, value); }
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove { SaveFileEvent = (SaveFileEventHandler)Delegate.Remove(SaveFileEvent, value); }
		}

		public event ShowPdfEventHandler ShowPdf
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add { ShowPdfEvent = (ShowPdfEventHandler)Delegate.Combine(ShowPdfEvent, value); }
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove { ShowPdfEvent = (ShowPdfEventHandler)Delegate.Remove(ShowPdfEvent, value); }
		}

		/// <summary>
		/// EditSchema is a field-like event with compiler-generated accessors, unlike the five
		/// public events above, which use hand-written Combine and Remove.
		/// </summary>
		internal event EditSchemaEventHandler EditSchema;

		/// <summary>
		/// 削除ボタンイベント
		/// </summary>
		private void btn_del_Click(object sender, EventArgs e)
		{
			// The handler receives this control and the button's original EventArgs, so the parent
			// knows which image entry to delete through ImgFullFilename or ImgFullFileNo.
			if (DeleteEvent != null)
				DeleteEvent(this, e);
		}

		/// <summary>
		/// 保存ボタンイベント
		/// </summary>
		private void pbx_output_file_Click(object sender, EventArgs e)
		{
			// SaveFile handlers get this control as sender, the same as Delete handlers.
			if (SaveFileEvent != null)
				SaveFileEvent(this, e);
		}

		/// <summary>
		/// MouseRightClick_Thumb is raised only from pbx_img_MouseDown, and only after that method
		/// has run the normal click handling.
		/// </summary>
		internal event MouseRightClickEventHandler_Thumb MouseRightClick_Thumb;

		/// <summary>
		/// サムネイル上での右クリック推定範囲／アクティブサムネイルなら
		/// </summary>
		private void pbx_img_MouseDown(object sender, MouseEventArgs e)
		{
			// Left and middle presses fall through with no action here. Their click behaviour
			// comes only from the separate Click wiring.
			if (e.Button == MouseButtons.Right)
			{
				// The comparison uses C# string equality, which is ordinal and case-sensitive. A
				// path that differs only in letter case from the active filename counts as not
				// active, and the right press is ignored.
				if (m_ImgFullFilename == g_Thumbs.getActiveFilename())		// ｱｸﾃﾃﾞｨﾌﾞなｻﾑﾈｲﾙの場合
				{
					// Running the normal click handling first means the thumbnail's click effects
					// have happened before the right-click listeners run. A new EventArgs is
					// passed, not the mouse arguments.
					pbx_img_Click(this, new EventArgs());
					// DoEvents processes the queued window messages before the event is raised.
					// Any messages posted during the click handling are handled before the
					// right-click listeners run.
					Application.DoEvents();
					// The null check covers the case where no listener is attached. A right press
					// on the active thumbnail then still performs the click but raises nothing.
					if (MouseRightClick_Thumb != null)
						MouseRightClick_Thumb(this, new EventArgs());
				}
			}

		}
	}
}
