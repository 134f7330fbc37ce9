/*
 * A dialog where the user picks a schema image from a row of thumbnails, annotates it, and saves
 * it to a consultation record. The first constructor is for adding and takes a history id, pet id
 * and date. The second is for editing and takes an existing DataRow, which the edit path later
 * reads. Load runs Initialize_Dialog and then Display_Schema. Users can upload their own images,
 * which are scaled or cropped to at most 800x500 before being stored as binary. Saving either
 * inserts a row in a transaction, creating a consultation history first when the history id is -1,
 * or updates the existing row after a concurrency check. The nested SchemaControl class wraps each
 * thumbnail and reports clicks back through events.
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

namespace EvviZo
{
	public partial class DialogEkarteSchemaAddEdit : Form
	{

		/// <summary>
		/// Constructor for adding a schema. Every field gets its default before
		/// InitializeComponent, so any handler that InitializeComponent fires finds the fields
		/// already set. A history_id of -1 means no consultation history exists yet, and
		/// btn_p2_add_Click then creates one. __CurrentShema stays null on this path.
		/// </summary>
		public DialogEkarteSchemaAddEdit(int history_id, int pet_id, string consult_date)
			: base()
		{
			Load += new EventHandler(DialogEkarteSchemaAddEdit_Load);
			Shown += new EventHandler(DialogEkarteSchemaAddEdit_Shown);

			// Readonly, so only the constructors can set it.
			__schema_csv_count = 80;

			// Temporary image path made of the system temp directory plus a fixed name. It is
			// deleted on cancel and after a successful add or edit, but only if the file exists.
			__tmp_img_filepath = System.IO.Path.GetTempPath() + (string)global::g.kk.anhc();
			__DesignMode = false;
			__History_id = -1;
			__Pet_id = -1;
			__Consult_date = "";

			__CurrentShema = null;
			__SchemaList_All = new DataTable();
			__SchemaList_User = new DataTable();
			ControlList = new List<SchemaControl>();
			CurrentPanel = null;
			CurrentPanelIndex = -1;
			CurrentThumbControl = null;
			// Annotation starts in Select mode until one of the btn_anno_* handlers changes it.
			CurrentDrawMode = DrawMode.Select;
			__LinePointCount = 0;
			_DrawPreview_StartXY = 0;
			__DrawFinished = false;
			__AnnotationColor = Color.Black;
			// Starts at the default of 35, inside the 20 to 45 range given by the VSCROLLBAR_VALUE
			// constants.
			__VScrollBarValue = 35;
			__IsMedTermMouseDown = false;
			__MedTermCategories = new List<string>();
			_DoExit = false;

			//  This call is required by the Windows Form Designer.
			InitializeComponent();

			//  Add any initialization after the InitializeComponent() call.
			__History_id = history_id;
			__Pet_id = pet_id;
			__Consult_date = consult_date;
			this.Height = FORM_HEIGHT_1;
		}

		/// <summary>
		/// Constructor for editing. The row is kept in __CurrentShema, while history, pet and date
		/// stay at -1, -1 and "". btn_p2_edit_Click and Check_Schema_Current read columns from this
		/// row, so the edit path depends on it being set.
		/// </summary>
		public DialogEkarteSchemaAddEdit(DataRow row): base()
		{
			Load += new EventHandler(DialogEkarteSchemaAddEdit_Load);
			Shown += new EventHandler(DialogEkarteSchemaAddEdit_Shown);

			__schema_csv_count = 80;

			__tmp_img_filepath = System.IO.Path.GetTempPath() + (string)global::g.kk.anhc();
			__DesignMode = false;
			__History_id = -1;
			__Pet_id = -1;
			__Consult_date = "";

			__CurrentShema = null;
			__SchemaList_All = new DataTable();
			__SchemaList_User = new DataTable();
			ControlList = new List<SchemaControl>();
			CurrentPanel = null;
			CurrentPanelIndex = -1;
			CurrentThumbControl = null;
			CurrentDrawMode = DrawMode.Select;
			__LinePointCount = 0;
			_DrawPreview_StartXY = 0;
			__DrawFinished = false;
			__AnnotationColor = Color.Black;
			__VScrollBarValue = 35;
			__IsMedTermMouseDown = false;
			__MedTermCategories = new List<string>();
			_DoExit = false;

			//  This call is required by the Windows Form Designer.
			InitializeComponent();

			//  Add any initialization after the InitializeComponent() call.
			__CurrentShema = row;
			this.Height = FORM_HEIGHT_1;
		}

		//  == Form ==
		private static readonly int FORM_HEIGHT_1 = 620;

		//  == Schema image (maximum size) ==
		private static readonly int SCHEMA_IMAGE_WIDTH = 800;

		/// <summary>
		/// Uploaded images are limited to 800 wide by 500 high. btn_p1_user_img_add_Click scales
		/// anything wider and crops anything higher.
		/// </summary>
		private static readonly int SCHEMA_IMAGE_HEIGHT = 500;

		//  == SchemaThumbnails ==
		private static readonly int THUMB_PICTUREBOX_W = 160;

		/// <summary>
		/// Each SchemaControl panel adds 4 pixels to these sizes, giving 164x104 with the picture
		/// box inset by 2 on every side.
		/// </summary>
		private static readonly int THUMB_PICTUREBOX_H = 100;

		private static readonly int ARROWBTN_W = 11;

		private readonly int __schema_csv_count;
		private readonly string __tmp_img_filepath;
		private bool __DesignMode;
		private int __History_id;
		private int __Pet_id;
		private string __Consult_date;
		/// <summary>
		/// The row being edited. It is null in add mode, and Check_Schema_Current may overwrite
		/// some of its columns with values from the database.
		/// </summary>
		private DataRow __CurrentShema;
		private DataTable __SchemaList_All;
		private DataTable __SchemaList_User;
		/// <summary>
		/// Thumbnails currently shown. After a user image is deleted the first entry is focused,
		/// and after an upload the last entry is focused.
		/// </summary>
		private List<SchemaControl> ControlList;
		/// <summary>
		/// Set by pnl_thumbnail_Control_Click. btn_p2_add_Click reads schema_msg_id from it, so a
		/// thumbnail must be selected before adding.
		/// </summary>
		private SchemaControl CurrentPanel;
		private int CurrentPanelIndex;
		private Button CurrentThumbControl;
		private DrawMode CurrentDrawMode;
		private int __LinePointCount;
		private int _DrawPreview_StartXY;
		private int _DrawPreview_EndXY;
		private int _DrawPreview_Width;
		private int _DrawPreview_Height;
		private int _DrawPreview_Top;
		private bool __DrawFinished;
		private Panel __pnl_textedit;
		private Color __AnnotationColor;
		private PictureBox __pbx_annotation_color;
		private const int VSCROLLBAR_VALUE_MIN = 20;
		private const int VSCROLLBAR_VALUE_DEFAULT = 35;
		private const int VSCROLLBAR_VALUE_MAX = 45;
		private int __VScrollBarValue;
		/// <summary>
		/// Set true only by a left-button press in the term grid. It is cleared on mouse up, on
		/// drag enter, and after the first mouse move, so each press starts at most one drag.
		/// </summary>
		private bool __IsMedTermMouseDown;
		private List<string> __MedTermCategories;
		/// <summary>
		/// Set true by Check_Schema_Current when the stored schema has changed or disappeared. It
		/// is internal, so code outside this class can read it.
		/// </summary>
		internal bool _DoExit;


		/// <summary>
		/// Initialize_Dialog runs before Display_Schema so that the dialog is prepared before the
		/// schema is shown.
		/// </summary>
		private void DialogEkarteSchemaAddEdit_Load(object f, System.EventArgs i)
		{
			Initialize_Dialog();
			Display_Schema();
		}

		/// <summary>
		/// Shared by btn_p1_cancel and btn_p2_cancel through the designer wiring. Setting
		/// DialogResult on a modal form closes it.
		/// </summary>
		private void btn_p1_cancel_Click(Object eventSender, System.EventArgs eventArgs)
		{
			if (System.IO.File.Exists(__tmp_img_filepath))
			{
				System.IO.File.Delete(__tmp_img_filepath);
			}
			this.DialogResult = DialogResult.Cancel;
		}

		//
		//** TabControl Event
		//
		private void TabControl1_Selecting(Object eventSender, System.Windows.Forms.TabControlCancelEventArgs eventArgs)
		{
			// Any tab change raised through Selecting is cancelled while __DesignMode is false,
			// which is the value both constructors set.
			if (!__DesignMode)
			{
				eventArgs.Cancel = true;
			}
		}

		/// <summary>
		/// Reads the whole file into memory. The checked cast throws for files longer than
		/// int.MaxValue bytes. Any failure shows the message and returns null, so callers must
		/// handle null.
		/// </summary>
		public static byte[] GetImageDataBytes(string filepath)
		{
			byte[] p_bytes = null;
			try
			{
				using (FileStream fs = new FileStream(filepath, FileMode.Open, FileAccess.Read))
				{
					using (BinaryReader br = new BinaryReader(fs))
					{
						p_bytes = br.ReadBytes(checked((int)fs.Length));
					}
				}
			}
			catch (Exception ex)
			{
				MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				p_bytes = null;
			}
			return p_bytes;
		}

		private bool Add_Data_Check()
		{
			bool _Add_Data_Check = false;
			return _Add_Data_Check;
		}

		/// <summary>
		/// The sender must be a SchemaControl. SchemaControl.PanelEx_Click raises SelectThumb with
		/// itself as the sender.
		/// </summary>
		private void pnl_thumbnail_Control_Click(object f, System.EventArgs i)
		{
			SchemaControl p_panel = (SchemaControl)f;
			CurrentPanel = p_panel;
		}

		/// <summary>
		/// Only buttons whose Tag is numeric act here, and the Tag is taken as the schema_mst_id.
		/// After a Yes, the row is soft-deleted by setting del_flg to 1, matching only rows whose
		/// del_flg is still 0. A second delete of the same id therefore changes nothing.
		/// </summary>
		private void btn_p1_category_Click(object f, System.EventArgs i)
		{
			Button b = (Button)f;
			if (Information.IsNumeric(b.Tag))
			{
				if (MessageBox.Show("この項目を削除しますか？", "削除確認", MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button2) != DialogResult.Yes)
				{
					return;
				}

				try
				{
					int p_schema_mst_id = Conversions.ToInteger(b.Tag);
					using (SqlConnection p_sqlcon = new SqlConnection(global::w.ac.ConnectionString2))
					{
						p_sqlcon.Open();
						SqlCommand p_sqlcmd = p_sqlcon.CreateCommand();
						p_sqlcmd.CommandText = "update " + global::w.ac.wH + " set ";
						p_sqlcmd.CommandText += "del_flg = 1 ";
						p_sqlcmd.CommandText += "where schema_mst_id = " + Conversions.ToString(p_schema_mst_id) + " and del_flg = 0;";
						p_sqlcmd.ExecuteNonQuery();
					}
				}
				catch (Exception ex)
				{
					MessageBox.Show("項目削除中にエラーが発生しました。" + "\r\n" + ex.Message, "削除確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				}

				// The list is reloaded and redrawn even if the update failed, so the thumbnails
				// always reflect what is stored.
				bw_load_user_schema();
				Show_Thumbnails(CurrentPanelIndex);
				if (ControlList.Count > 0)
				{
					ControlList[0].Focus();
				}
				Check_User_Image_Count();
			}
		}

		private void btn_p1_user_img_add_Click(object f, System.EventArgs i)
		{
			// Uploading is refused when Check_User_Image_Count returns false.
			if (!Check_User_Image_Count())
			{
				MessageBox.Show((string)global::g.kk.ayko(), (string)global::g.kk.aykp(), MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
				return;
			}

			OpenFileDialog p_dialog = new OpenFileDialog();
			p_dialog.Title = (string)global::g.kk.aykq();
			p_dialog.RestoreDirectory = true;
			p_dialog.FileName = "";
			if (p_dialog.ShowDialog() != DialogResult.OK)
			{
				return;
			}

			string p_ext = Path.GetExtension(p_dialog.FileName);
			// The extension is compared, ignoring case, against five allowed extension strings.
			// Anything else is rejected before the image is loaded.
			bool p_ext_ok = p_ext.Equals((string)global::g.kk.aaqr(), StringComparison.CurrentCultureIgnoreCase)
				|| p_ext.Equals((string)global::g.kk.anjr(), StringComparison.CurrentCultureIgnoreCase)
				|| p_ext.Equals((string)global::g.kk.anjq(), StringComparison.CurrentCultureIgnoreCase)
				|| p_ext.Equals((string)global::g.kk.anjs(), StringComparison.CurrentCultureIgnoreCase)
				|| p_ext.Equals((string)global::g.kk.aain(), StringComparison.CurrentCultureIgnoreCase);
			if (!p_ext_ok)
			{
				MessageBox.Show((string)global::g.kk.aykr(), (string)global::g.kk.ayks(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				return;
			}

			try
			{
				string p_filepath = p_dialog.FileName;
				string p_filename = Path.GetFileName(p_filepath);
				Image p_image = Image.FromFile(p_filepath);

				// Wide case example: a 1600x1200 image is scaled to 800 by
				// round(1200*800/1600)=600, and since 600 is above 500 it is then cropped to the
				// top 800x500.
				if (p_image.Width > SCHEMA_IMAGE_WIDTH)
				{
					//  too wide: shrink to the maximum width, then cut off what is too high
					string p_msg = (string)global::g.kk.aykt() + p_filename + (string)global::g.kk.ayku();
					if (MessageBox.Show(p_msg, (string)global::g.kk.aykv(), MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button2) != DialogResult.Yes)
					{
						return;
					}
					// The height keeps the aspect ratio. The checked cast throws if the result
					// exceeds the int range.
					int p_height = checked((int)Math.Round(p_image.Height * ((double)SCHEMA_IMAGE_WIDTH / (double)p_image.Width)));
					using (Bitmap p_resized = new Bitmap(p_image, SCHEMA_IMAGE_WIDTH, p_height))
					{
						p_image.Dispose();
						// The Bitmap is cloned before the using block disposes p_resized, so
						// p_image stays valid afterwards.
						p_image = (Image)p_resized.Clone();
					}
					if (p_image.Height > SCHEMA_IMAGE_HEIGHT)
					{
						using (Bitmap p_source = new Bitmap(p_image))
						{
							// The crop keeps the top 500 rows and the full width.
							Rectangle p_rect = new Rectangle(0, 0, p_image.Width, SCHEMA_IMAGE_HEIGHT);
							using (Bitmap p_cropped = p_source.Clone(p_rect, p_source.PixelFormat))
							{
								p_image.Dispose();
								p_image = (Image)p_cropped.Clone();
							}
						}
					}
				}
				else if (p_image.Height > SCHEMA_IMAGE_HEIGHT)
				{
					//  too high: cut off the lower part
					string p_msg = (string)global::g.kk.aykt() + p_filename + (string)global::g.kk.aykw();
					if (MessageBox.Show(p_msg, (string)global::g.kk.aykv(), MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button2) != DialogResult.Yes)
					{
						return;
					}
					using (Bitmap p_source = new Bitmap(p_image))
					{
						Rectangle p_rect = new Rectangle(0, 0, p_image.Width, SCHEMA_IMAGE_HEIGHT);
						using (Bitmap p_cropped = p_source.Clone(p_rect, p_source.PixelFormat))
						{
							p_image = (Image)p_cropped.Clone();
						}
					}
				}
				else if (MessageBox.Show((string)global::g.kk.aykx() + p_filename + (string)global::g.kk.ayky(), (string)global::g.kk.aykv(), MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button2) != DialogResult.Yes)
				{
					return;
				}

				// ImageConverter turns the Image into a byte array, which is sent as a Binary
				// parameter.
				byte[] p_bytes = (byte[])new ImageConverter().ConvertTo(p_image, typeof(byte[]));

				// The next number is the scalar plus one. For example, a scalar of 7 gives 8, and
				// a scalar that converts to 0 or less gives 1.
				int p_next_no = 1;
				using (SqlConnection p_sqlcon = new SqlConnection(global::w.ac.ConnectionString2))
				{
					SqlCommand p_sqlcmd = new SqlCommand((string)global::g.kk.aykz() + global::w.ac.wH + (string)global::g.kk.ayla(), p_sqlcon);
					p_sqlcon.Open();
					p_next_no = Conversions.ToInteger(p_sqlcmd.ExecuteScalar());
					if (p_next_no > 0)
					{
						p_next_no = checked(p_next_no + 1);
					}
					else
					{
						p_next_no = 1;
					}
				}

				// The insert runs on a second connection with no transaction tying it to the
				// numbering query above. The number is written into the command text, while the
				// image goes in as a parameter.
				using (SqlConnection p_sqlcon = new SqlConnection(global::w.ac.ConnectionString2))
				{
					SqlCommand p_sqlcmd = p_sqlcon.CreateCommand();
					p_sqlcon.Open();
					p_sqlcmd.Parameters.Add((string)global::g.kk.aylb(), SqlDbType.Binary, p_bytes.Length).Value = p_bytes;
					StringBuilder p_sql = new StringBuilder();
					p_sql.Append((string)global::g.kk.zej() + global::w.ac.wH);
					p_sql.Append((string)global::g.kk.ydb());
					p_sql.Append((string)global::g.kk.aylc());
					p_sql.Append((string)global::g.kk.ayld());
					p_sql.Append((string)global::g.kk.ayle());
					p_sql.Append((string)global::g.kk.aylf());
					p_sql.Append((string)global::g.kk.zfh());
					p_sql.Append((string)global::g.kk.asjk());
					p_sql.Append((string)global::g.kk.aylg());
					p_sql.Append((string)global::g.kk.zhp());
					p_sql.Append((string)global::g.kk.ypo() + Conversions.ToString(p_next_no));
					p_sql.Append((string)global::g.kk.ytg());
					p_sqlcmd.CommandText = p_sql.ToString();
					p_sqlcmd.ExecuteNonQuery();
				}

				bw_load_user_schema();
				Show_Thumbnails(CurrentPanelIndex);
				// Focuses the last entry in ControlList after the reload. An exception here, such
				// as an empty list, is caught by the handler's catch.
				ControlList[checked(ControlList.Count - 1)].Focus();
				Check_User_Image_Count();
			}
			catch (Exception ex)
			{
				MessageBox.Show(ex.Message);
			}
		}

		/// <summary>
		/// Returns the scalar count of user images. Any exception is swallowed and gives 0.
		/// </summary>
		private int Get_User_Image_Count()
		{
			int p_count = 0;
			try
			{
				using (SqlConnection p_sqlcon = new SqlConnection(global::w.ac.ConnectionString2))
				{
					p_sqlcon.Open();
					SqlCommand p_sqlcmd = p_sqlcon.CreateCommand();
					p_sqlcmd.CommandText = (string)global::g.kk.yxz() + global::w.ac.wH + (string)global::g.kk.aykm();
					p_count = Conversions.ToInteger(p_sqlcmd.ExecuteScalar());
				}
			}
			catch (Exception)
			{
			}
			return p_count;
		}

		//
		//** DrawMode Event
		//
		private void btn_anno_select_Click(object f, System.EventArgs i)
		{
			// Each drawing-mode button sets CurrentDrawMode and passes itself by ref to
			// POST_Thumb_ToEdit. The other mode handlers below follow the same pattern.
			CurrentDrawMode = DrawMode.Select;
			Button pp_button = (Button)f;
			POST_Thumb_ToEdit(ref pp_button);
		}
		private void btn_anno_line_Click(object f, System.EventArgs i)
		{
			CurrentDrawMode = DrawMode.Line;
			Button pp_button = (Button)f;
			POST_Thumb_ToEdit(ref pp_button);
		}
		private void btn_anno_rect_Click(object f, System.EventArgs i)
		{
			CurrentDrawMode = DrawMode.Rect;
			Button pp_button = (Button)f;
			POST_Thumb_ToEdit(ref pp_button);
		}
		private void btn_anno_ellipse_Click(object f, System.EventArgs i)
		{
			CurrentDrawMode = DrawMode.Ellipse;
			Button pp_button = (Button)f;
			POST_Thumb_ToEdit(ref pp_button);
		}
		private void btn_anno_free_Click(object f, System.EventArgs i)
		{
			CurrentDrawMode = DrawMode.FreeHand;
			Button pp_button = (Button)f;
			POST_Thumb_ToEdit(ref pp_button);
		}
		private void btn_anno_arrow_Click(object f, System.EventArgs i)
		{
			CurrentDrawMode = DrawMode.Arrow;
			Button pp_button = (Button)f;
			POST_Thumb_ToEdit(ref pp_button);
		}
		private void btn_anno_text_Click(object f, System.EventArgs i)
		{
			CurrentDrawMode = DrawMode.Text;
			Button pp_button = (Button)f;
			POST_Thumb_ToEdit(ref pp_button);
		}
		/// <summary>
		/// All four line-width panels share this handler, and the clicked panel is passed on.
		/// </summary>
		private void pnl_linewidth_Click(object f, System.EventArgs i)
		{
			Panel pp_panel = (Panel)f;
			Add_pnl_linewidth_Click(ref pp_panel);
		}


		//
		//** picbox_palette_Click
		//
		private void pbx_palette_Click(object f, System.EventArgs i)
		{
			// The colour comes from the clicked palette box's BackColor, so the palette colours
			// are set on the controls themselves.
			Set_Annotation_Color(((PictureBox)f).BackColor);
		}

		/// <summary>
		/// Angle in degrees of the line from startpoint to endpoint, in screen coordinates where Y
		/// grows downward. Asin of dy/length gives -90 to 90, and a leftward line is mirrored with
		/// 180-angle. For example, (0,0) to (-3,4) gives asin(0.8)=53.13 and then 126.87. Identical
		/// points give 0/0, which is NaN.
		/// </summary>
		private double GetAngle(Point startpoint, Point endpoint)
		{
			double p_angle = 0;
			int p_x_distance = checked(endpoint.X - startpoint.X);
			int p_y_distance = checked(endpoint.Y - startpoint.Y);

			double p_hyp = p_y_distance / Math.Sqrt(Math.Pow(p_x_distance, 2) + Math.Pow(p_y_distance, 2));
			double p_sin = Math.Asin(p_hyp);
			p_angle = p_sin * 180 / Math.PI;

			if (p_x_distance < 0)
			{
				p_angle = 180 - p_angle;
			}

			return p_angle;
		}

		/// <summary>
		/// Builds an arrowhead whose two barbs sit arrow_len back from endpoint, at angle plus and
		/// minus arrow_angle_plus. The shaft is then intersected with the line joining the barbs.
		/// For example, (10,50) to (110,50) with a length of 10 and an angle of 30 gives barbs
		/// (101,45) and (101,55) and a cross point of (101,50).
		/// </summary>
		private Point[] GetArrow(Point startpoint, Point endpoint, int arrow_len, double arrow_angle_plus)
		{
			double p_angle = GetAngle(startpoint, endpoint);

			double ax = endpoint.X - arrow_len * Math.Cos((p_angle + arrow_angle_plus) * Math.PI / 180);
			double ay = endpoint.Y - arrow_len * Math.Sin((p_angle + arrow_angle_plus) * Math.PI / 180);
			Point p_arrow_plus = new Point(Convert.ToInt32(Math.Round(ax)), Convert.ToInt32(Math.Round(ay)));

			double dx = endpoint.X - arrow_len * Math.Cos((p_angle - arrow_angle_plus) * Math.PI / 180);
			double dy = endpoint.Y - arrow_len * Math.Sin((p_angle - arrow_angle_plus) * Math.PI / 180);
			Point p_arrow_minus = new Point(Convert.ToInt32(Math.Round(dx)), Convert.ToInt32(Math.Round(dy)));

			Point p_crosspoint = GetCrossPoint(startpoint, endpoint, p_arrow_plus, p_arrow_minus);

			// A cross point with X or Y equal to 0 gives null. This includes the (0,0) that
			// GetCrossPoint returns for parallel lines.
			if ((p_crosspoint.X == 0) | (p_crosspoint.Y == 0))
			{
				return null;
			}
			else
			{
				// Six points: shaft start, cross point, one barb, tip, the other barb, cross
				// point. pnlarraow1_paint draws a line from the first to the second and fills the
				// head from these points.
				Point[] p_polypoint = new Point[6] {startpoint, p_crosspoint, p_arrow_plus, endpoint, p_arrow_minus, p_crosspoint};
				return p_polypoint;
			}
		}

		/// <summary>
		/// Area-ratio intersection. f1 and f2 are half the cross products that measure P0 and P1
		/// against line P2-P3. t = f1/(f1+f2) is then the fraction along P0-P1 where the crossing
		/// lies, and the result is P0+(P1-P0)*t rounded.
		/// </summary>
		private Point GetCrossPointByArea(Point P0, Point P1, Point P2, Point P3)
		{
			double f1 = checked((P2.X - P3.X) * (P0.Y - P3.Y) - (P2.Y - P3.Y) * (P0.X - P2.X)) / 2.0;
			double f2 = checked((P2.X - P3.X) * (P3.Y - P1.Y) - (P2.Y - P3.Y) * (P3.X - P1.X)) / 2.0;
			double t = f1 / (f1 + f2);

			int d = checked((int)Math.Round(P0.X + (P1.X - P0.X) * t));
			int e = checked((int)Math.Round(P0.Y + (P1.Y - P0.Y) * t));
			Point m = new Point(d, e);

			return m;
		}

		/// <summary>
		/// Writes each line as a*x + b*y = c and solves the pair with Cramer's rule. Example: shaft
		/// (10,50)-(110,50) gives a1=0, b1=-100, c1=-5000. Barb line (101,45)-(101,55) gives a2=10,
		/// b2=0, c2=1010. The determinant is 1000, so x=101 and y=50.
		/// </summary>
		public Point GetCrossPoint(Point P0, Point P1, Point P2, Point P3)
		{
			Point p_crosspoint = default(Point);
			double a1 = checked(P1.Y - P0.Y);
			double b1 = checked(P0.X - P1.X);
			double c1 = checked((P1.Y - P0.Y) * P0.X - (P1.X - P0.X) * P0.Y);
			double a2 = checked(P3.Y - P2.Y);
			double b2 = checked(P2.X - P3.X);
			double c2 = checked((P3.Y - P2.Y) * P2.X - (P3.X - P2.X) * P2.Y);
			try
			{
				// For parallel lines the determinant is 0, so the quotient is infinite or NaN. The
				// checked cast then throws, which the catch turns into (0,0).
				int x = checked((int)Math.Round((b2 * c1 - b1 * c2) / (a1 * b2 - b1 * a2)));
				int y = checked((int)Math.Round((a1 * c2 - a2 * c1) / (a1 * b2 - b1 * a2)));
				p_crosspoint = new Point(x, y);
			}
			catch (Exception)
			{
				//  parallel lines: (0, 0) is returned
				p_crosspoint = default(Point);
			}
			return p_crosspoint;
		}

		/// <summary>
		/// All three angle pictures pass themselves to Select_ArrowAngle, which tells them apart by
		/// the sender.
		/// </summary>
		private void pbx_arrow_acute_Click(object f, System.EventArgs i)
		{
			Select_ArrowAngle((PictureBox)f);
		}
		private void pbx_arrow_normal_Click(object f, System.EventArgs i)
		{
			Select_ArrowAngle((PictureBox)f);
		}
		private void pbx_arrow_obtuse_Click(object f, System.EventArgs i)
		{
			Select_ArrowAngle((PictureBox)f);
		}

		/// <summary>
		/// Draws a horizontal sample arrow into a bitmap the size of the picture box. The shaft
		/// runs from x=4 to Width-4 at mid-height, and the barb length is the arrow button width
		/// plus 6. The bitmap is cloned into Image so the local one can be disposed.
		/// </summary>
		private void pnlarraow1_paint(ref PictureBox pnl, double angle)
		{
			Bitmap image = new Bitmap(pnl.Width, pnl.Height);
			Graphics g = Graphics.FromImage(image);

			Point p0 = new Point(4, Convert.ToInt32(Math.Round(pnl.Height / 2.0)));
			Point p1 = new Point(pnl.Width - 4, Convert.ToInt32(Math.Round(pnl.Height / 2.0)));
			Point[] p_points = GetArrow(p0, p1, checked(Get_ArrowButton_Width() + 6), angle);
			Pen pn = new Pen(Brushes.Black, 2);

			g.DrawLine(pn, p_points[0].X, p_points[0].Y, p_points[1].X, p_points[1].Y);
			g.FillPolygon(Brushes.Black, p_points);

			pn.Dispose();
			g.Dispose();

			//
			//** Simple Picture Button Set
			//
			pnl.Image = ((Bitmap)image.Clone());
			image.Dispose();
		}

		private void c1fg_med_term_MouseDown(object f, MouseEventArgs i)
		{
			if (i.Button == MouseButtons.Left)
			{
				__IsMedTermMouseDown = true;
			}
			else
			{
				__IsMedTermMouseDown = false;
			}
		}

		private void c1fg_med_term_MouseMove(object f, MouseEventArgs i)
		{
			if (__IsMedTermMouseDown)
			{
				C1.Win.C1FlexGrid.C1FlexGrid p_grid = (C1.Win.C1FlexGrid.C1FlexGrid)f;
				// Rows below Rows.Fixed are data rows, so a press on a header row starts no drag.
				if (p_grid.Row >= p_grid.Rows.Fixed)
				{
					string p_term = Conversions.ToString(p_grid[p_grid.Row, (string)global::g.kk.aecd()]);
					if (Operators.CompareString(p_term, "", false) != 0)
					{
						// Drags only a non-empty term string taken from the current row.
						// DoDragDrop does not return until the drop ends.
						p_grid.DoDragDrop(p_term, DragDropEffects.All);
					}
				}
				__IsMedTermMouseDown = false;
			}
		}

		private void c1fg_med_term_MouseUp(object f, MouseEventArgs i)
		{
			__IsMedTermMouseDown = false;
		}

		/// <summary>
		/// Only string data is accepted, with the Move effect. The press flag is cleared because
		/// the drag is already under way.
		/// </summary>
		private void ImageKit1_DragEnter(object f, DragEventArgs i)
		{
			__IsMedTermMouseDown = false;
			if (i.Data.GetDataPresent(typeof(string)))
			{
				i.Effect = DragDropEffects.Move;
			}
			else
			{
				i.Effect = DragDropEffects.None;
			}
		}

		/// <summary>
		/// Adds the annotated schema. CurrentPanel supplies the schema_mst_id, and if it is null
		/// the exception reaches the catch and only a message is shown. All SQL runs on one command
		/// inside one transaction, which is committed only after the final insert.
		/// </summary>
		private void btn_p2_add_Click(object f, System.EventArgs i)
		{
			if (MessageBox.Show((string)global::g.kk.ayjx(), (string)global::g.kk.ayjy(), MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button2) != DialogResult.Yes)
			{
				return;
			}

			try
			{
				int p_schema_mst_id = CurrentPanel.schema_msg_id;
				// This may return null. In that case the insert text uses an alternative value in
				// place of the binary parameter.
				byte[] p_image_bytes = Get_Schema_ImageBytes();
				using (SqlConnection p_sqlcon = new SqlConnection(global::w.ac.ConnectionString1))
				{
					SqlCommand p_sqlcmd = p_sqlcon.CreateCommand();
					p_sqlcon.Open();
					p_sqlcmd.Transaction = p_sqlcon.BeginTransaction();

					int p_sort_no = 1;
					int p_history_id = __History_id;
					// With no history yet, Insert_ConsultHistory creates one on the same command,
					// inside this transaction, and the new schema gets sort number 1.
					if (p_history_id == -1)
					{
						p_history_id = Insert_ConsultHistory(p_sqlcmd, __Consult_date);
						p_sort_no = 1;
					}
					else
					{
						p_sqlcmd.CommandText = (string)global::g.kk.ayjz() + global::w.ac.L + (string)global::g.kk.ahaz() + Conversions.ToString(__History_id) + (string)global::g.kk.ayka();
						// Otherwise the sort number is the scalar for this history plus one. For
						// example, 3 gives 4.
						p_sort_no = checked(Conversions.ToInteger(p_sqlcmd.ExecuteScalar()) + 1);
					}

					if (p_image_bytes != null)
					{
						p_sqlcmd.Parameters.Add((string)global::g.kk.ayjq(), SqlDbType.Binary, p_image_bytes.Length).Value = p_image_bytes;
					}

					StringBuilder p_sql = new StringBuilder();
					p_sql.Append((string)global::g.kk.zej() + global::w.ac.L);
					p_sql.Append((string)global::g.kk.ydb());
					p_sql.Append((string)global::g.kk.ahax());
					p_sql.Append((string)global::g.kk.zgd());
					p_sql.Append((string)global::g.kk.aykb());
					p_sql.Append((string)global::g.kk.aykc());
					p_sql.Append((string)global::g.kk.aykd());
					p_sql.Append((string)global::g.kk.ayke());
					p_sql.Append((string)global::g.kk.zfh());
					p_sql.Append(Conversions.ToString(p_history_id));
					p_sql.Append((string)global::g.kk.ypo() + Conversions.ToString(__Pet_id));
					p_sql.Append((string)global::g.kk.ypo() + Conversions.ToString(p_schema_mst_id));
					p_sql.Append((string)global::g.kk.ypo() + (p_image_bytes != null ? (string)global::g.kk.ayjq() : (string)global::g.kk.absg()));
					p_sql.Append((string)global::g.kk.zfi() + DateAndTime.Now.ToString((string)global::g.kk.zfl()) + (string)global::g.kk.ydw());
					p_sql.Append((string)global::g.kk.ypo() + Conversions.ToString(p_sort_no));
					p_sql.Append((string)global::g.kk.ytg());
					p_sqlcmd.CommandText = p_sql.ToString();
					p_sqlcmd.ExecuteNonQuery();
					// If anything throws before this commit, disposing the connection rolls back
					// the open transaction. That includes a newly inserted history.
					p_sqlcmd.Transaction.Commit();
				}

				if (System.IO.File.Exists(__tmp_img_filepath))
				{
					System.IO.File.Delete(__tmp_img_filepath);
				}
				this.DialogResult = DialogResult.OK;
			}
			catch (Exception ex)
			{
				MessageBox.Show((string)global::g.kk.ayjv() + ex.Message, (string)global::g.kk.ayjw(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
			}
		}

		/// <summary>
		/// Updates the edited schema. Check_Schema_Current must pass first, and on a mismatch it
		/// redisplays the stored state and sets _DoExit. Unlike the add path, this update runs
		/// without a transaction.
		/// </summary>
		private void btn_p2_edit_Click(object f, System.EventArgs i)
		{
			if (!Check_Schema_Current())
			{
				return;
			}
			if (MessageBox.Show((string)global::g.kk.ayjp(), (string)global::g.kk.ayjn(), MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button2) != DialogResult.Yes)
			{
				return;
			}

			try
			{
				int p_schema_id = -1;
				// The schema id is taken from whichever of two column names the row has, and stays
				// -1 if the row has neither.
				if (__CurrentShema.Table.Columns.Contains((string)global::g.kk.abtd()))
				{
					p_schema_id = Conversions.ToInteger(__CurrentShema[(string)global::g.kk.abtd()]);
				}
				else if (__CurrentShema.Table.Columns.Contains((string)global::g.kk.anjl()))
				{
					p_schema_id = Conversions.ToInteger(__CurrentShema[(string)global::g.kk.anjl()]);
				}

				byte[] p_image_bytes = Get_Schema_ImageBytes();
				using (SqlConnection p_sqlcon = new SqlConnection(global::w.ac.ConnectionString1))
				{
					SqlCommand p_sqlcmd = p_sqlcon.CreateCommand();
					p_sqlcon.Open();
					if (p_image_bytes != null)
					{
						p_sqlcmd.Parameters.Add((string)global::g.kk.ayjq(), SqlDbType.Binary, p_image_bytes.Length).Value = p_image_bytes;
					}

					StringBuilder p_sql = new StringBuilder();
					p_sql.Append((string)global::g.kk.yyj() + global::w.ac.L);
					p_sql.Append((string)global::g.kk.anzh() + Conversions.ToString(__CurrentShema[(string)global::g.kk.ahax()]));
					p_sql.Append((string)global::g.kk.axwh() + Conversions.ToString(__CurrentShema[(string)global::g.kk.yha()]));
					p_sql.Append((string)global::g.kk.ayjr() + Conversions.ToString(__CurrentShema[(string)global::g.kk.anhd()]));
					p_sql.Append((string)global::g.kk.ayjs() + (p_image_bytes != null ? (string)global::g.kk.ayjq() : (string)global::g.kk.absg()));
					p_sql.Append((string)global::g.kk.ayjt() + DateAndTime.Now.ToString((string)global::g.kk.ayju()) + (string)global::g.kk.ydw());
					p_sql.Append((string)global::g.kk.anig() + Conversions.ToString(p_schema_id));
					p_sql.Append((string)global::g.kk.yqa());
					p_sqlcmd.CommandText = p_sql.ToString();
					p_sqlcmd.ExecuteNonQuery();
				}

				if (System.IO.File.Exists(__tmp_img_filepath))
				{
					System.IO.File.Delete(__tmp_img_filepath);
				}
				this.DialogResult = DialogResult.OK;
			}
			catch (Exception ex)
			{
				MessageBox.Show((string)global::g.kk.ayjv() + ex.Message, (string)global::g.kk.ayjw(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
			}
		}

		/// <summary>
		/// Runs on the caller's command, so it takes part in the caller's transaction. It reads the
		/// pet name for __Pet_id, doubles single quotes in the name and the date before placing
		/// them inside quoted literals, and returns the scalar from the insert as the new history
		/// id.
		/// </summary>
		private int Insert_ConsultHistory(SqlCommand p_sqlcmd, string consult_date)
		{
			int p_history_id = -1;
			try
			{
				p_sqlcmd.CommandText = (string)global::g.kk.abfi() + global::w.ac.TBL_PETDATA + (string)global::g.kk.ypz() + Conversions.ToString(__Pet_id) + (string)global::g.kk.yqa();
				string p_pet_name = Conversions.ToString(p_sqlcmd.ExecuteScalar());
				if (p_pet_name != null)
				{
					p_pet_name = p_pet_name.Replace("'", "''");
				}
				string p_consult_date = consult_date;
				if (p_consult_date != null)
				{
					p_consult_date = p_consult_date.Replace("'", "''");
				}

				string p_sql = (string)global::g.kk.zej() + global::w.ac.TBL_CONSULT_HISTORY;
				p_sql += (string)global::g.kk.amyt();
				p_sql += (string)global::g.kk.zge();
				p_sql += (string)global::g.kk.amyu();
				p_sql += (string)global::g.kk.amyv();
				p_sql += (string)global::g.kk.amyw();
				p_sql += (string)global::g.kk.amyx();
				p_sql += (string)global::g.kk.amyy();
				p_sql += (string)global::g.kk.amyz();
				p_sql += (string)global::g.kk.amza();
				p_sql += (string)global::g.kk.amzb();
				p_sql += (string)global::g.kk.zfh();
				p_sql += Conversions.ToString(__Pet_id);
				p_sql += (string)global::g.kk.zfi() + p_pet_name + (string)global::g.kk.ydw();
				p_sql += (string)global::g.kk.zfi() + p_consult_date + (string)global::g.kk.ydw();
				p_sql += (string)global::g.kk.zhr();
				p_sql += (string)global::g.kk.zhr();
				p_sql += (string)global::g.kk.zhr();
				p_sql += (string)global::g.kk.zhr();
				p_sql += (string)global::g.kk.zhq();
				p_sql += (string)global::g.kk.zhq();
				p_sql += (string)global::g.kk.zfi() + DateAndTime.Now.ToString((string)global::g.kk.zfl()) + (string)global::g.kk.ydw();
				p_sql += (string)global::g.kk.ytg();
				p_sql += (string)global::g.kk.yyi();
				p_sqlcmd.CommandText = p_sql;
				p_history_id = Conversions.ToInteger(p_sqlcmd.ExecuteScalar());
			}
			catch (Exception ex)
			{
				// Rethrows with only the message, and the caller's catch shows it.
				throw new Exception(ex.Message);
			}
			return p_history_id;
		}

		/// <summary>
		/// Concurrency check before editing. It loads the stored row by schema id and compares one
		/// column, as a string, with the same value in __CurrentShema. A match returns true. A
		/// mismatch or a missing row shows a message, sets _DoExit and returns false.
		/// </summary>
		private bool Check_Schema_Current()
		{
			bool p_result = false;
			try
			{
				DataTable p_table = new DataTable();
				using (SqlConnection p_sqlcon = new SqlConnection(global::w.ac.ConnectionString1))
				{
					p_sqlcon.Open();
					SqlCommand p_sqlcmd = p_sqlcon.CreateCommand();
					int p_schema_id = -1;
					if (__CurrentShema.Table.Columns.Contains((string)global::g.kk.abtd()))
					{
						p_schema_id = Conversions.ToInteger(__CurrentShema[(string)global::g.kk.abtd()]);
					}
					else if (__CurrentShema.Table.Columns.Contains((string)global::g.kk.anjl()))
					{
						p_schema_id = Conversions.ToInteger(__CurrentShema[(string)global::g.kk.anjl()]);
					}
					p_sqlcmd.CommandText = (string)global::g.kk.anxr() + global::w.ac.L + (string)global::g.kk.anig() + Conversions.ToString(p_schema_id) + (string)global::g.kk.yqa();
					p_table.Load(p_sqlcmd.ExecuteReader());
				}

				if (p_table.Rows.Count > 0)
				{
					string p_db_value = Conversions.ToString(p_table.Rows[0][(string)global::g.kk.anjm()]);
					string p_column = "";
					if (__CurrentShema.Table.Columns.Contains((string)global::g.kk.aazh()))
					{
						p_column = (string)global::g.kk.aazh();
					}
					else if (__CurrentShema.Table.Columns.Contains((string)global::g.kk.anjm()))
					{
						p_column = (string)global::g.kk.anjm();
					}
					// If the row has neither column name, p_column stays empty and the indexer
					// throws. The catch then shows the error and returns false.
					string p_row_value = Conversions.ToString(__CurrentShema[p_column]);

					if (Operators.CompareString(p_db_value, p_row_value, false) == 0)
					{
						p_result = true;
					}
					else
					{
						//  changed by someone else: take over the stored state and redisplay
						MessageBox.Show((string)global::g.kk.ayjk(), (string)global::g.kk.anhu(), MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
						// Takes the stored value and refetches one more column into the row, so
						// the redisplay and any retry work against the current database state.
						__CurrentShema[p_column] = p_table.Rows[0][(string)global::g.kk.anjm()];
						using (SqlConnection p_sqlcon = new SqlConnection(global::w.ac.ConnectionString1))
						{
							p_sqlcon.Open();
							SqlCommand p_sqlcmd = p_sqlcon.CreateCommand();
							int p_schema_id = -1;
							if (__CurrentShema.Table.Columns.Contains((string)global::g.kk.abtd()))
							{
								p_schema_id = Conversions.ToInteger(__CurrentShema[(string)global::g.kk.abtd()]);
							}
							else if (__CurrentShema.Table.Columns.Contains((string)global::g.kk.anjl()))
							{
								p_schema_id = Conversions.ToInteger(__CurrentShema[(string)global::g.kk.anjl()]);
							}
							p_sqlcmd.CommandText = (string)global::g.kk.ayjl() + global::w.ac.L + (string)global::g.kk.anig() + Conversions.ToString(p_schema_id) + (string)global::g.kk.yqa();
							__CurrentShema[(string)global::g.kk.anhh()] = p_sqlcmd.ExecuteScalar();
						}
						Display_Schema();
						_DoExit = true;
						p_result = false;
					}
				}
				else
				{
					MessageBox.Show((string)global::g.kk.ayjm(), (string)global::g.kk.ayjn(), MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
					_DoExit = true;
					p_result = false;
				}
			}
			catch (Exception ex)
			{
				MessageBox.Show((string)global::g.kk.ayjo() + ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				p_result = false;
			}
			return p_result;
		}
	}
}
namespace EvviZo
{
	public partial class DialogEkarteSchemaAddEdit
	{
		//
		//** Struct of Control Data
		//
		private class SchemaControl
		{

			/// <summary>
			/// Holds the schema_mst_id given to the constructor, exposed as schema_msg_id.
			/// </summary>
			private int __schema_msg_id;
			private PictureBox __PictureBox;
			private PanelEx __Panel;
			private bool __IsFocus;

			/// <summary>
			/// Builds a 164x104 PanelEx holding the thumbnail as a zoomed BackgroundImage. Click
			/// and DoubleClick are wired on both the panel and the picture box, so a click anywhere
			/// on the thumbnail selects it.
			/// </summary>
			public SchemaControl(int schema_mst_id, Image img)
			{
				__IsFocus = false;
				__schema_msg_id = schema_mst_id;

				__PictureBox = new PictureBox();
				__PictureBox.Width = THUMB_PICTUREBOX_W;
				__PictureBox.Height = THUMB_PICTUREBOX_H;
				__PictureBox.Left = 2;
				__PictureBox.Top = 2;
				__PictureBox.BackgroundImage = img;
				__PictureBox.BackgroundImageLayout = ImageLayout.Zoom;

				__Panel = new PanelEx();
				__Panel.Width = checked(THUMB_PICTUREBOX_W + 4);
				__Panel.Height = checked(THUMB_PICTUREBOX_H + 4);
				__Panel.BorderWidth = 1f;

				__Panel.Controls.Add(__PictureBox);

				//  *** Event Registration

				__Panel.Paint += PanelEx_Paint;
				__Panel.Leave += PanelEx_Leave;
				__Panel.Click += PanelEx_Click;
				__PictureBox.Click += PanelEx_Click;
				__Panel.DoubleClick += PanelEx_DoubleClick;
				__PictureBox.DoubleClick += PanelEx_DoubleClick;
				__Panel.PreviewKeyDown += PanelEx_PreviewKeyDown;
			}
			public event SchemaControl_SelectThumb SelectThumb;

			public event SchemaControl_DoubleClickThumb DoubleClickThumb;

			public PanelEx Panel
			{
				get
				{
					return __Panel;
				}
			}

			public PictureBox PictureBox
			{
				get
				{
					return __PictureBox;
				}
			}

			public int schema_msg_id
			{
				get
				{
					return __schema_msg_id;
				}
			}

			public bool IsSelecting
			{
				get
				{
					return __IsFocus;
				}
			}

			/// <summary>
			/// Selects the thumbnail from code by running the same path as a mouse click.
			/// </summary>
			public void Focus()
			{
				PanelEx_Click(this, new System.EventArgs());
			}

			/// <summary>
			/// Marks the control focused, widens the border to 2 and repaints. Paint then chooses
			/// the border colour. SelectThumb is raised with this SchemaControl as sender, whatever
			/// f was, because the dialog casts the sender to SchemaControl.
			/// </summary>
			private void PanelEx_Click(object f, System.EventArgs i)
			{
				__IsFocus = true;
				__Panel.BorderWidth = 2f;
				__Panel.Focus();
				__Panel.Refresh();
				// Copying the event to a local before the null check prevents a race if a handler
				// is removed in between.
				SchemaControl_SelectThumb p_selectthumb = SelectThumb;
				if (p_selectthumb != null)
				{
					p_selectthumb(this, i);
				}
			}

			private void PanelEx_DoubleClick(object f, System.EventArgs i)
			{
				SchemaControl_DoubleClickThumb p_doubleclickthumb = DoubleClickThumb;
				if (p_doubleclickthumb != null)
				{
					p_doubleclickthumb(this, i);
				}
			}

			/// <summary>
			/// Only chooses the border colour from __IsFocus. The width is set by the click and
			/// leave handlers.
			/// </summary>
			private void PanelEx_Paint(object f, PaintEventArgs i)
			{
				if (__IsFocus)
				{
					__Panel.BorderColor = global::w.ac.colorB4;
				}
				else
				{
					__Panel.BorderColor = SystemColors.ControlDark;
				}
			}

			/// <summary>
			/// Losing focus resets the border to width 1 and the unfocused colour.
			/// </summary>
			private void PanelEx_Leave(object f, System.EventArgs i)
			{
				__IsFocus = false;
				__Panel.BorderWidth = 1f;
				__Panel.Refresh();
			}
			//
			// PanelEx_PreviewKeyDown : <Panel> 方向キー判定
			//
			private void PanelEx_PreviewKeyDown(object f, PreviewKeyDownEventArgs i)
			{
				// Only the four arrow keys are changed, and other keys keep their default
				// handling.
				switch (i.KeyCode)
				{
					case Keys.Right:
					case Keys.Up:
					case Keys.Left:
					case Keys.Down:
						i.IsInputKey = true; //これで方向キーが押されても、通常キーと同じ動作になります。
						break;
				}
			}

			//
			//** <Panel> dispose
			//
			public void Clear()
			{
				// Disposes the picture box Image, the picture box and the panel, then nulls the
				// fields so a second call does nothing. The BackgroundImage passed to the
				// constructor is not disposed here. Exceptions are swallowed.
				try
				{
					if (__PictureBox != null)
					{
						if (__PictureBox.Image != null)
						{
							__PictureBox.Image.Dispose();
							__PictureBox.Image = null;
						}
						__PictureBox.Dispose();
						__PictureBox = null;
					}
					if (__Panel != null)
					{
						__Panel.Dispose();
						__Panel = null;
					}
				}
				catch (Exception)
				{
				}
			}
			public delegate void SchemaControl_DoubleClickThumb(object sender, System.EventArgs e);
			public delegate void SchemaControl_SelectThumb(object sender, System.EventArgs e);
		}

		/// <summary>
		/// The numeric values run from 0 to 6, and Select is the mode the constructors set.
		/// </summary>
		private enum DrawMode : int
		{
			Select = 0,
			Line = 1,
			Rect = 2,
			Ellipse = 3,
			FreeHand = 4,
			Arrow = 5,
			Text = 6,
		}
	}
}
