/*
 * Shows one pet record, a DataRow with owner, pet, registration, microchip and insurance columns,
 * as a ruled card in a WinForms user control. Most values are painted straight onto the control
 * with GDI+, not placed in child controls. LoadData stores the row in dr, then fills the remarks
 * RichTextBox and the discount sticker, and its Refresh triggers UserCtrlPetData_Paint. That
 * handler draws the frame and headings, and then the row's values whenever dr is not null. Paint
 * chooses a standard or a large geometry from isApp150, which is set once in Load, while
 * ApplyLargeLayout moves the child controls to the large geometry. ClearData resets everything
 * that LoadData filled.
 */
using System.ComponentModel;
using System.Data;
using System.Runtime.CompilerServices;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class UserCtrlPetData : System.Windows.Forms.UserControl
    {
        // UserControl はコンポーネント一覧に後処理を実行するために dispose をオーバーライドします。
        [System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            // base.Dispose sits in the finally block so the base control is torn down even if
            // disposing the designer container throws. The container is null when the designer
            // added no components, so it is only disposed when it exists and disposing is true.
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

        // Windows フォーム デザイナーで必要とされます。
        private System.ComponentModel.IContainer components;

        /// <summary>
        /// AccessedThroughProperty marks _Label1 as the storage behind the Label1 property, which
        /// is how Visual Basic designer code reaches the field.
        /// </summary>
        [AccessedThroughProperty("Label1")]
        private System.Windows.Forms.Label _Label1;

        /// <summary>
        /// The row currently on display, or null when nothing is shown. Every repaint reads it
        /// again, so it has to be assigned before the Refresh that follows, and Paint skips the
        /// value drawing while it is null.
        /// </summary>
        private global::System.Data.DataRow dr;
        /// <summary>
        /// A read-only, borderless remarks box that AddControls adds and places; DisplayRemarks
        /// fills it with either RTF or plain text.
        /// </summary>
        private System.Windows.Forms.RichTextBox rtText;
        /// <summary>
        /// Shows a discount image through BackgroundImage with centered layout.
        /// DisplayDiscountSticker and ClearData set that property and never set Image.
        /// </summary>
        private System.Windows.Forms.PictureBox pbxDiscountSticker;
        /// <summary>
        /// One of two 20x20 icon buttons. Each keeps a string in Tag that its Click handler passes
        /// to Process.Start, and both AddControls and ClearData reset it to disabled with an empty
        /// Tag.
        /// </summary>
        private System.Windows.Forms.PictureBox pbxStartGK;
        private System.Windows.Forms.PictureBox pbxStartXL;
        /// <summary>
        /// Holds the font and size used for the pet's name. SetupLayout and ApplyLargeLayout set
        /// them, and the drawing routines pass this label to GetAjustLengthString and draw the name
        /// in its Font, but it is never added to Controls here.
        /// </summary>
        private System.Windows.Forms.Label lblPetName;
        /// <summary>
        /// True when the application scale is anything other than 1.0. It selects DrawFrame150 and
        /// DrawPetInfo150 instead of the standard pair, and it is assigned only in the Load
        /// handler.
        /// </summary>
        private bool isApp150;
        /// <summary>
        /// A cache behind DocumentFolder that stays null until the property is first read.
        /// </summary>
        private string baseFolder;

        /// <summary>
        /// The Win32 HideCaret import. The mouse handlers call it with rtText's handle so that a
        /// click in the read-only remarks box leaves no blinking caret; its bool result is ignored.
        /// </summary>
        [System.Runtime.InteropServices.DllImport("user32.dll", EntryPoint = "HideCaret", ExactSpelling = true, CharSet = System.Runtime.InteropServices.CharSet.Ansi, SetLastError = true)]
        private static extern bool HideCaret(System.IntPtr p0);

        /// <summary>
        /// The child controls are created here as fields but only join Controls in AddControls
        /// during Load, so the fields are never null once construction ends, even before the
        /// control is shown.
        /// </summary>
        public UserCtrlPetData()
        {
            // Paint and Load are wired before InitializeComponent so that both handlers are in
            // place before any layout or drawing the designer code might cause.
            Paint += new System.Windows.Forms.PaintEventHandler(UserCtrlPetData_Paint);
            Load += new System.EventHandler(UserCtrlPetData_Load);
            this.dr = null;
            rtText = new System.Windows.Forms.RichTextBox();
            pbxDiscountSticker = new System.Windows.Forms.PictureBox();
            pbxStartGK = new System.Windows.Forms.PictureBox();
            pbxStartXL = new System.Windows.Forms.PictureBox();
            lblPetName = new System.Windows.Forms.Label();
            isApp150 = false;
            baseFolder = null;
            InitializeComponent();
        }

        /// <summary>
        /// A plain wrapper over _Label1. Because of MethodImplOptions.Synchronized the setter locks
        /// on the instance while it assigns.
        /// </summary>
        internal virtual System.Windows.Forms.Label Label1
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

        /// <summary>
        /// Reads w.ac.PATH_DATA_DOCUMENT_DIR on first access and caches it in baseFolder. Later
        /// reads return the cached string, so a later change to that value is not seen by this
        /// control unless the cached value is null.
        /// </summary>
        private string DocumentFolder
        {
            get
            {
                if (baseFolder == null) {
                    // The cache test is against null only, so an empty string read from the source
                    // is cached and reused like any other value.
                    baseFolder = global::w.ac.PATH_DATA_DOCUMENT_DIR;
                }

                return baseFolder;
            }
        }

        private void UserCtrlPetData_Load(object d, System.EventArgs e)
        {
            // An exact float comparison: APPSIZE 1.0f keeps the standard geometry, and any other
            // value, such as 1.5f, switches painting to the large routines for the life of the
            // control.
            isApp150 = MDIParentStart.APPSIZE != 1.0f;
            // SetupLayout resets every child control to standard coordinates. If ApplyLargeLayout
            // ran before Load, this call overwrites it, so ApplyLargeLayout only takes effect when
            // it is called after Load.
            SetupLayout();
        }

        /// <summary>
    /// サイズ縮小対応時の再設定
    /// </summary>
    /// <remarks></remarks>
        private void SetupLayout()
        {
            AddControls();
            // The name font is built from the control's own font family at 12pt bold, with a
            // 205x19 box; ApplyLargeLayout replaces these with 15pt and 255x23.
            lblPetName.Font = new System.Drawing.Font(Font.FontFamily, 12, System.Drawing.FontStyle.Bold);
            lblPetName.Size = new System.Drawing.Size(205, 19);
        }

        /// <summary>
        /// Adds and places the children inside the 304x431 frame that DrawFrameStandard paints. For
        /// example, rtText at (100,324) sits just below the rule at y=321 and right of the column
        /// edge at x=94, and the two icons at y=409 sit side by side, 23 px apart, at the bottom of
        /// the heading column.
        /// </summary>
        private void AddControls()
        {
            Controls.Add(rtText);
            rtText.Location = new System.Drawing.Point(100, 324);
            rtText.Size = new System.Drawing.Size(203, 104);
            rtText.BorderStyle = System.Windows.Forms.BorderStyle.None;
            rtText.BackColor = System.Drawing.Color.White;
            rtText.ReadOnly = true;
            rtText.TabStop = false;
            // Both mouse events hide the caret, so neither pressing nor releasing in the remarks
            // box leaves one showing.
            rtText.MouseDown += rtText_MouseDown;
            rtText.MouseUp += rtText_MouseUp;
            // 
            // pbxStartGK
            // 
            Controls.Add(pbxStartGK);
            pbxStartGK.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            pbxStartGK.Size = new System.Drawing.Size(20, 20);
            pbxStartGK.Location = new System.Drawing.Point(48, 409);
            pbxStartGK.Padding = new System.Windows.Forms.Padding(1, 1, 0, 0);
            // The resting icon is the resource image passed through GetImageOpacityChanged with
            // 0.85f. The hover handlers swap it for a 1.0f version and back, always building a new
            // image from the same resource.
            pbxStartGK.Image = global::w.EtcFunction.GetImageOpacityChanged(EvviZo.My.Resources.Resources.icon_word, 0.85f);
            // The button starts disabled with an empty Tag. While it is disabled, pbxStartGK_Paint
            // draws the icon in the disabled style, and the hover handlers leave the image alone.
            pbxStartGK.Enabled = false;
            pbxStartGK.Tag = "";
            pbxStartGK.Paint += new System.Windows.Forms.PaintEventHandler(pbxStartGK_Paint);
            pbxStartGK.MouseEnter += new System.EventHandler(pbxStartGK_MouseEnter);
            pbxStartGK.MouseLeave += new System.EventHandler(pbxStartGK_MouseLeave);
            pbxStartGK.Click += new System.EventHandler(pbxStartGK_Click);
            // 
            // pbxStartXL
            // 
            Controls.Add(pbxStartXL);
            pbxStartXL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            pbxStartXL.Size = new System.Drawing.Size(20, 20);
            pbxStartXL.Location = new System.Drawing.Point(71, 409);
            pbxStartXL.Padding = new System.Windows.Forms.Padding(1, 1, 0, 0);
            pbxStartXL.Image = global::w.EtcFunction.GetImageOpacityChanged(EvviZo.My.Resources.Resources.icon_excel, 0.85f);
            pbxStartXL.Enabled = false;
            pbxStartXL.Tag = "";
            pbxStartXL.Paint += new System.Windows.Forms.PaintEventHandler(pbxStartXL_Paint);
            pbxStartXL.MouseEnter += new System.EventHandler(pbxStartXL_MouseEnter);
            pbxStartXL.MouseLeave += new System.EventHandler(pbxStartXL_MouseLeave);
            pbxStartXL.Click += new System.EventHandler(pbxStartXL_Click);
            // 
            // pbxDiscountSticker
            // 
            Controls.Add(pbxDiscountSticker);
            // No border or image is set here. DisplayDiscountSticker fills BackgroundImage, and
            // the 37x18 box at (265,22) sits in the top right, just below the first rule at y=20.
            pbxDiscountSticker.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center;
            pbxDiscountSticker.Size = new System.Drawing.Size(37, 18);
            pbxDiscountSticker.Location = new System.Drawing.Point(265, 22);
        }

        /// <summary>
        /// Moves the children to the 380x546 large frame. For example, rtText at (120,406) falls
        /// just below the last rule at y=402 and right of the divider at x=117. Only the child
        /// controls move: the painted frame follows isApp150, taken from APPSIZE, so controls and
        /// drawing line up only when both choose the large geometry.
        /// </summary>
        internal void ApplyLargeLayout()
        {
            rtText.Location = new System.Drawing.Point(120, 406);
            rtText.Size = new System.Drawing.Size(256, 133);
            pbxStartGK.Size = new System.Drawing.Size(24, 25);
            pbxStartGK.Location = new System.Drawing.Point(59, 518);
            pbxStartXL.Size = new System.Drawing.Size(24, 25);
            pbxStartXL.Location = new System.Drawing.Point(88, 518);
            pbxDiscountSticker.Size = new System.Drawing.Size(46, 22);
            pbxDiscountSticker.Location = new System.Drawing.Point(330, 27);
            // The new font reuses lblPetName's current family, which SetupLayout took from the
            // control's font, and only changes the size to 15pt bold.
            lblPetName.Font = new System.Drawing.Font(lblPetName.Font.FontFamily, 15, System.Drawing.FontStyle.Bold);
            lblPetName.Size = new System.Drawing.Size(255, 23);
        }

        /// <summary>
        /// Public entry point for showing a row. Layout is suspended while DisplayData changes the
        /// children, and the finally block resumes layout and calls Refresh even if something
        /// throws. That Refresh repaints at once, and the repaint is what actually draws the new
        /// row's values.
        /// </summary>
        internal void LoadData(global::System.Data.DataRow d)
        {
            try
            {
                SuspendLayout();
                DisplayData(d);
            }
            catch (System.Exception ex)
            {
                // SetProjectError followed straight away by ClearProjectError records the
                // exception in the Visual Basic Err state and wipes it again, so the exception is
                // dropped and the caller gets no sign of failure. The same pair appears in every
                // catch block below.
                ProjectData.SetProjectError(ex);
                ProjectData.ClearProjectError();
            }
            finally
            {
                ResumeLayout();
                Refresh();
            }
        }

        /// <summary>
        /// dr is assigned before any other step, so even if a later step throws, the Refresh in
        /// LoadData still paints the new row. The steps run in order (remarks, document buttons,
        /// sticker), and an exception in one skips every step after it.
        /// </summary>
        private void DisplayData(global::System.Data.DataRow d)
        {
            try
            {
                this.dr = d;
                DisplayRemarks(this.dr);
                SetDocumentButtons(this.dr);
                DisplayDiscountSticker(this.dr);
            }
            catch (System.Exception ex)
            {
                ProjectData.SetProjectError(ex);
                ProjectData.ClearProjectError();
            }
        }   // DisplayData

        /// <summary>
        /// Undoes each thing DisplayData sets. A null dr makes Paint draw only the empty frame and
        /// headings, and an empty Rtf clears the remarks box. The icons go back to disabled with an
        /// empty Tag, so their Paint handlers show them greyed.
        /// </summary>
        internal void ClearData()
        {
            try
            {
                SuspendLayout();
                dr = null;
                rtText.Rtf = "";
                pbxStartGK.Enabled = false;
                pbxStartGK.Tag = "";
                pbxStartXL.Enabled = false;
                pbxStartXL.Tag = "";
                pbxDiscountSticker.BackgroundImage = null;
            }
            catch (System.Exception ex)
            {
                ProjectData.SetProjectError(ex);
                ProjectData.ClearProjectError();
            }
            finally
            {
                ResumeLayout();
                Refresh();
            }
        }

        /// <summary>
        /// The whole client area is filled with w.ac.colorP2 first, so space outside the fixed-size
        /// frame is covered. The frame is drawn next, and then the values, so the text lands on the
        /// frame's white background.
        /// </summary>
        private void UserCtrlPetData_Paint(object d, System.Windows.Forms.PaintEventArgs e)
        {
            try
            {
                using (var brush = new System.Drawing.SolidBrush(global::w.ac.colorP2))
                    e.Graphics.FillRectangle(brush, new System.Drawing.Rectangle(0, 0, Width, Height));

                // fcolors is the fill for the heading column and the small second-heading cells;
                // the frame's rule lines always use w.ac.colorB4 regardless.
                System.Drawing.Color fcolors = global::w.ac.colorB4;
                // The && stops the row lookup while dr is null. A non-zero value in the g.kk.yle()
                // column turns the heading fill gray; DrawPetInfo reads the same column as
                // kubun_pet, with 0 meaning other. A value ToInteger cannot convert throws, and
                // the catch swallows it, leaving only the background fill for this paint.
                if (dr != null && Conversions.ToInteger(dr[(string)g.kk.yle()]) != 0)
                    fcolors = System.Drawing.Color.Gray; // 表示側でグレー表示

                if (!isApp150)
                    DrawFrame(e, fcolors);
                else // 150%時専用設計
                    DrawFrame150(e, fcolors);
                // 'ペット情報
                if (dr != null)
                {
                    // Values are drawn after the frame so the frame's white fill does not cover
                    // them; the geometry choice matches the one used for the frame just above.
                    if (!isApp150)
                        DrawPetInfo(e);
                    else // 150%時専用設計
                        DrawPetInfo150(e);
                }
            }
            catch (System.Exception ex)
            {
                ProjectData.SetProjectError(ex);
                ProjectData.ClearProjectError();
            }
        }

        /// <summary>
        /// Forwards to the standard frame; the color e only fills the heading areas.
        /// </summary>
        private void DrawFrame(System.Windows.Forms.PaintEventArgs d, System.Drawing.Color e)
        {
            DrawFrameStandard(d, e);
        }

        /// <summary>
        /// Forwards to the large frame under the same contract as DrawFrame.
        /// </summary>
        private void DrawFrame150(System.Windows.Forms.PaintEventArgs d, System.Drawing.Color e)
        {
            DrawFrameLarge(d, e);
        }

        /// <summary>
        /// Paints the fixed 304x431 standard card. Horizontal rules start at x=94, because the
        /// filled heading column (0 to 95 wide, 341 tall) forms the left edge above y=340. The
        /// vertical divider only runs from y=340 down, beside the remarks area. The gaps 20 to 62
        /// and 160 to 201 give two double-height rows, which is why two headings sit at y=32 and
        /// y=173.
        /// </summary>
        private void DrawFrameStandard(System.Windows.Forms.PaintEventArgs d, System.Drawing.Color e)
        {
            try
            {
                int w = 304, h = 431;       // 図面枠サイズ
                                            // 図面枠
                using (var pen = new System.Drawing.Pen(global::w.ac.colorB4, 1))
                {
                    d.Graphics.FillRectangle(System.Drawing.Brushes.White, new System.Drawing.Rectangle(0, 0, w, h));      // 背景(塗りつぶし)
                    d.Graphics.DrawLine(pen, 0, 0, w, 0);                 // 上
                    d.Graphics.DrawLine(pen, w, 0, w, h);                 // 右
                    d.Graphics.DrawLine(pen, w, h, 0, h);                 // 下
                    d.Graphics.DrawLine(pen, 0, h, 0, 0);                 // 左
                    d.Graphics.DrawLine(pen, 94, 20, w, 20);              // 項目の上の横線
                    d.Graphics.DrawLine(pen, 94, 62, w, 62);              // 項目の上の横線
                    d.Graphics.DrawLine(pen, 94, 82, w, 82);              // 項目の上の横線
                    d.Graphics.DrawLine(pen, 94, 102, w, 102);            // 項目の上の横線
                    d.Graphics.DrawLine(pen, 94, 122, w, 122);            // 項目の上の横線
                    d.Graphics.DrawLine(pen, 94, 140, w, 140);            // 項目の上の横線

                    d.Graphics.DrawLine(pen, 94, 160, w, 160);            // 項目の上の横線
                    d.Graphics.DrawLine(pen, 94, 201, w, 201);            // 項目の上の横線
                    d.Graphics.DrawLine(pen, 94, 221, w, 221);            // 項目の上の横線
                    d.Graphics.DrawLine(pen, 94, 241, w, 241);            // 項目の上の横線
                    d.Graphics.DrawLine(pen, 94, 261, w, 261);            // 項目の上の横線
                    d.Graphics.DrawLine(pen, 94, 281, w, 281);            // 項目の上の横線
                    d.Graphics.DrawLine(pen, 94, 301, w, 301);            // 項目の上の横線
                    d.Graphics.DrawLine(pen, 94, 321, w, 321);            // 項目の上の横線
                    // The divider starts at y=340, one pixel above where the heading fill ends at
                    // 341, so the column edge continues unbroken down to the bottom border.
                    d.Graphics.DrawLine(pen, 94, 340, 94, h);             // 縦線
                }
                // 列の塗りつぶし
                using (var brash = new System.Drawing.SolidBrush(e))
                {

                    // The first fill covers the heading column. The two 52x20 cells at x=173 hold
                    // the second headings that are drawn at x=174 on the rows starting at y=0 and
                    // y=140.
                    d.Graphics.FillRectangle(brash, new System.Drawing.Rectangle(0, 0, 95, 341));         // 飼い主名部
                    d.Graphics.FillRectangle(brash, new System.Drawing.Rectangle(173, 0, 52, 20)); // ペット番号部
                    d.Graphics.FillRectangle(brash, new System.Drawing.Rectangle(173, 140, 52, 20));  // 生年月日部
                }
                // Headings are drawn in white on the filled areas in the control's font, each
                // string coming from a g.kk member. Most sit 2 px below the rule above their row,
                // while y=32 and y=173 sit part-way into the two double-height rows.
                d.Graphics.DrawString((string)g.kk.yiw(), Font, System.Drawing.Brushes.White, new System.Drawing.Point(1, 2));    // 飼い主名見出し
                d.Graphics.DrawString((string)g.kk.ymi(), Font, System.Drawing.Brushes.White, new System.Drawing.Point(174, 2));          // ペット番号見出し
                d.Graphics.DrawString((string)g.kk.yjw(), Font, System.Drawing.Brushes.White, new System.Drawing.Point(1, 32));           // 呼称見出し
                d.Graphics.DrawString((string)g.kk.ymj(), Font, System.Drawing.Brushes.White, new System.Drawing.Point(1, 64));           // 犬種見出し
                d.Graphics.DrawString((string)g.kk.ymk(), Font, System.Drawing.Brushes.White, new System.Drawing.Point(1, 84));           // 毛色見出し
                d.Graphics.DrawString((string)g.kk.yml(), Font, System.Drawing.Brushes.White, new System.Drawing.Point(1, 104));          // 性別見出し
                d.Graphics.DrawString((string)g.kk.ymm(), Font, System.Drawing.Brushes.White, new System.Drawing.Point(1, 124));          // 避妊去勢見出し
                d.Graphics.DrawString((string)g.kk.ymn(), Font, System.Drawing.Brushes.White, new System.Drawing.Point(1, 142));          // 生年月日見出し
                d.Graphics.DrawString((string)g.kk.ymo(), Font, System.Drawing.Brushes.White, new System.Drawing.Point(174, 142));           // 年齢見出し
                d.Graphics.DrawString((string)g.kk.ymp(), Font, System.Drawing.Brushes.White, new System.Drawing.Point(1, 173));          // マイクロチップ見出し
                d.Graphics.DrawString((string)g.kk.ymq(), Font, System.Drawing.Brushes.White, new System.Drawing.Point(1, 203));          // 保険契約状況見出し
                d.Graphics.DrawString((string)g.kk.ymr(), Font, System.Drawing.Brushes.White, new System.Drawing.Point(1, 223));          // 保険会社名見出し
                d.Graphics.DrawString((string)g.kk.yms(), Font, System.Drawing.Brushes.White, new System.Drawing.Point(1, 243));          // 保険会社番号見出し
                d.Graphics.DrawString((string)g.kk.ymt(), Font, System.Drawing.Brushes.White, new System.Drawing.Point(1, 263));          // 保険証券番号見出し
                d.Graphics.DrawString((string)g.kk.ymu(), Font, System.Drawing.Brushes.White, new System.Drawing.Point(1, 283));          // 被保険者名見出し
                d.Graphics.DrawString((string)g.kk.ymv(), Font, System.Drawing.Brushes.White, new System.Drawing.Point(1, 303));          // 保険満了日見出し
                d.Graphics.DrawString((string)g.kk.ymw(), Font, System.Drawing.Brushes.White, new System.Drawing.Point(1, 323));          // 備考見出し
            }
            catch (System.Exception ex)
            {
                ProjectData.SetProjectError(ex);
                ProjectData.ClearProjectError();
            }
        }

        /// <summary>
        /// Paints the 380x546 large card with the same structure as the standard one. Here the
        /// heading divider is at sw=117, and the rules and heading positions come from running y
        /// counters in two loops, not from fixed coordinates. The horizontal rules span the full
        /// width, and the heading fill painted afterwards covers their left ends.
        /// </summary>
        private void DrawFrameLarge(System.Windows.Forms.PaintEventArgs d, System.Drawing.Color e)
        {
            try
            {
                int w = 380, h = 546;       // 図面枠サイズ
                int sw = 117;
                using (var pen = new System.Drawing.Pen(global::w.ac.colorB4, 1))
                {
                    d.Graphics.FillRectangle(System.Drawing.Brushes.White, new System.Drawing.Rectangle(0, 0, w, h));      // 背景(塗りつぶし)
                    d.Graphics.DrawLine(pen, 0, 0, w, 0);                 // 上
                    d.Graphics.DrawLine(pen, w, 0, w, h);                 // 右
                    d.Graphics.DrawLine(pen, w, h, 0, h);                 // 下
                    d.Graphics.DrawLine(pen, 0, h, 0, 0);                 // 左

                    // Fourteen rules, with x=1 and x=7 adding 51 for the double-height rows and
                    // every other step adding 25. y runs 25, 76, 101, 126, 151, 176, 201, 252,
                    // 277, 302, 327, 352, 377, 402. DrawPetInfo150 advances its tab2Y by the same
                    // steps, so any change here has to be mirrored there.
                    int y = 0;
                    for (int x = 0, loopTo = 13; x <= loopTo; x++)
                    {
                        switch (x)
                        {
                            case 1:  // 項目の上の横線
                            case 7:
                                {
                                    y += 51;
                                    break;
                                }

                            default:
                                {
                                    y += 25;
                                    break;
                                }
                        }
                        d.Graphics.DrawLine(pen, 0, y, w, y);  // 項目の上の横線
                    }
                    d.Graphics.DrawLine(pen, sw, 0, sw, h);                 // 縦線
                }
                // 列の塗りつぶし
                using (var brash = new System.Drawing.SolidBrush(e))
                {

                    // The heading column is filled down to y=429, past the last rule at 402,
                    // covering the remarks heading row. The 65x25 cells at x=215 sit on the rows
                    // starting at y=0 and y=176, where the two second headings are drawn.
                    d.Graphics.FillRectangle(brash, new System.Drawing.Rectangle(0, 0, sw, 429)); // 項目名部
                    d.Graphics.FillRectangle(brash, new System.Drawing.Rectangle(215, 0, 65, 25)); // ペット番号部
                    d.Graphics.FillRectangle(brash, new System.Drawing.Rectangle(215, 176, 65, 25)); // 年齢部
                }
                using (var f = new System.Drawing.Font(Font.FontFamily.Name, Font.Size))
                {
                    // s carries each row's heading. t holds a second heading only at x=0 and x=6,
                    // and it is cleared after drawing so it does not repeat on later rows.
                    string s = "", t = "";
                    int y = 0;
                    // Fifteen headings. The counter lags the rule loop by one step at the double
                    // rows: x=1 gives y=51 and x=7 gives y=227, while x=2 gives 76 and x=6 gives
                    // 176, each equal to the rule above its row. The remaining rows advance by 25
                    // up to 402 at x=14.
                    for (int x = 0, loopTo1 = 14; x <= loopTo1; x++)
                    {
                        switch (x)
                        {
                            case 0:
                                {
                                    s = (string)g.kk.yiw();
                                    t = (string)g.kk.ymi();
                                    y = 0;
                                    break;
                                }                               // 飼い主名見出し,  ペット番号見出し

                            case 1:
                                {
                                    s = (string)g.kk.yjw();
                                    y += 51;
                                    break;
                                }                              // 呼称見出し

                            case 2:
                                {
                                    s = (string)g.kk.ymj();
                                    y += 25;
                                    break;
                                }                              // 犬種見出し

                            case 3:
                                {
                                    s = (string)g.kk.ymk();
                                    y += 25;
                                    break;
                                }                              // 毛色見出し

                            case 4:
                                {
                                    s = (string)g.kk.yml();
                                    y += 25;
                                    break;
                                }                              // 性別見出し

                            case 5:
                                {
                                    s = (string)g.kk.ymm();
                                    y += 25;
                                    break;
                                }                              // 避妊去勢見出し

                            case 6:
                                {
                                    s = (string)g.kk.ymn();
                                    t = (string)g.kk.ymo();
                                    y += 25;
                                    break;
                                }                // 生年月日見出し

                            case 7:
                                {
                                    s = (string)g.kk.ymp();
                                    y += 51;
                                    break;
                                }                              // マイクロチップ見出し

                            case 8:
                                {
                                    s = (string)g.kk.ymq();
                                    y += 25;
                                    break;
                                }                              // 保険契約状況見出し

                            case 9:
                                {
                                    s = (string)g.kk.ymr();
                                    y += 25;
                                    break;
                                }                              // 保険会社名見出し

                            case 10:
                                {
                                    s = (string)g.kk.yms();
                                    y += 25;
                                    break;
                                }                              // 保険会社番号見出し

                            case 11:
                                {
                                    s = (string)g.kk.ymt();
                                    y += 25;
                                    break;
                                }                              // 保険証券番号見出し

                            case 12:
                                {
                                    s = (string)g.kk.ymu();
                                    y += 25;
                                    break;
                                }                              // 被保険者名見出し

                            case 13:
                                {
                                    s = (string)g.kk.ymv();
                                    y += 25;
                                    break;
                                }                              // 保険満了日見出し

                            case 14:
                                {
                                    s = (string)g.kk.ymw();
                                    y += 25;
                                    break;
                                }                              // 備考見出し
                        }
                        // The two double-height rows are recognised by their heading text and
                        // drawn 12 px above the running y, so they land inside their rows:
                        // 51-12=39 within 25 to 76, and 227-12=215 within 201 to 252. Any other
                        // heading that returned the same text would be moved the same way.
                        if (string.Compare(s, (string)g.kk.yjw()) == 0 | string.Compare(s, (string)g.kk.ymp()) == 0) // 呼称見出し & マイクロチップ見出し
                            d.Graphics.DrawString(s, Font, System.Drawing.Brushes.White, new System.Drawing.Point(2, y - 12));
                        else
                            d.Graphics.DrawString(s, Font, System.Drawing.Brushes.White, new System.Drawing.Point(2, y + 2));
                        // The second heading is drawn at x=219, inside the cell that starts at
                        // 215, at y+2: 2 for the first row and 178 for the row starting at 176.
                        if (string.Compare(t, "") != 0)
                        {
                            d.Graphics.DrawString(t, Font, System.Drawing.Brushes.White, new System.Drawing.Point(219, y + 2));
                            t = "";
                        }
                    }
                }     // using f
            }
            catch (System.Exception ex)
            {
                ProjectData.SetProjectError(ex);
                ProjectData.ClearProjectError();
            }
        }

        /// <summary>
        /// Draws the row's values at standard coordinates, mostly at x=99 or 100 just right of the
        /// heading column, with a second column at x=229. Most text columns follow one pattern:
        /// DBNull becomes "" so DrawString gets an empty string. An exception at any point jumps to
        /// the catch, and every field after it stays blank for this paint.
        /// </summary>
        private void DrawPetInfo(System.Windows.Forms.PaintEventArgs d)
        {
            try // 飼主情報
            {
                // The owner column is converted without a DBNull check, unlike most fields below.
                string sPetSei = Conversions.ToString(dr[(string)g.kk.yhm()]);
                d.Graphics.DrawString(sPetSei, Font, System.Drawing.Brushes.Black, new System.Drawing.Point(100, 2));

                // '飼い主ふりがな
                string sTelName;
                if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(dr[(string)g.kk.ykr()])))
                    sTelName = Conversions.ToString(dr[(string)g.kk.ykr()]);
                else
                    sTelName = "";
                d.Graphics.DrawString(sTelName, Font, System.Drawing.Brushes.Black, new System.Drawing.Point(229, 2));

                // '飼い主名
                string sMainTel;
                if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(dr[(string)g.kk.yks()])))
                    sMainTel = Conversions.ToString(dr[(string)g.kk.yks()]);
                else
                    sMainTel = "";
                // The g.kk.yks() value is drawn at 8pt in a font created just for this call and
                // disposed straight afterwards, at (100,25) inside the double-height row.
                using (var fontT = new System.Drawing.Font(Font.FontFamily, 8f))
                    d.Graphics.DrawString(sMainTel, fontT, System.Drawing.Brushes.Black, new System.Drawing.Point(100, 25));
                int kubun = Conversions.ToInteger(dr[(string)g.kk.yke()]);
                // '呼称名
                string youthName;
                if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(dr[(string)g.kk.yhn()])))
                    youthName = Conversions.ToString(dr[(string)g.kk.yhn()]);
                else
                    youthName = "";
                // A non-empty name is passed with lblPetName to GetAjustLengthString before
                // drawing; an empty one is replaced by the text from g.kk.ykt(). Either way it is
                // drawn in lblPetName's bold font at (98,38).
                if (string.Compare(youthName, "") != 0)
                    youthName = global::w.EtcFunction.GetAjustLengthString(youthName, lblPetName);
                else
                    youthName = (string)g.kk.ykt();
                d.Graphics.DrawString(youthName, lblPetName.Font, System.Drawing.Brushes.Black, new System.Drawing.Point(98, 38));

                // 犬種名
                string product;
                if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(dr[(string)g.kk.yku()])))
                    product = Conversions.ToString(dr[(string)g.kk.yku()]);
                else
                    product = "";
                d.Graphics.DrawString(product, Font, System.Drawing.Brushes.Black, new System.Drawing.Point(99, 64));

                // 毛色
                string fur;
                if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(dr[(string)g.kk.ykv()])))
                    fur = Conversions.ToString(dr[(string)g.kk.ykv()]);
                else
                    fur = "";
                d.Graphics.DrawString(fur, Font, System.Drawing.Brushes.Black, new System.Drawing.Point(99, 84));
                // 性別、去勢・不妊         
                string seibetsu_kubun = sex_string(Conversions.ToInteger(dr[(string)g.kk.ykw()]));
                // sex_string turns the code into its base text. Only codes 3 and 4, and only when
                // the g.kk.ykx() column is non-null and non-empty, add one of two prefixes, that
                // column's text and g.kk.ycw(). For example, code 3 with text V gives
                // ykp()+yky()+V+ycw(), while codes 0 to 2 ignore the column.
                if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(dr[(string)g.kk.ykx()])) && string.Compare(Conversions.ToString(dr[(string)g.kk.ykx()]), "") != 0)
                {
                    switch (Conversions.ToInteger(dr[(string)g.kk.ykw()]))
                    {
                        case 3: // 去勢 含む:
                            {
                                seibetsu_kubun = seibetsu_kubun + g.kk.yky() + Conversions.ToString(dr[(string)g.kk.ykx()]) + g.kk.ycw();
                                break;
                            }

                        case 4: // 不妊 含む:
                            {
                                seibetsu_kubun = seibetsu_kubun + g.kk.ykz() + Conversions.ToString(dr[(string)g.kk.ykx()]) + g.kk.ycw();
                                break;
                            }
                    }
                }
                d.Graphics.DrawString(seibetsu_kubun, Font, System.Drawing.Brushes.Black, new System.Drawing.Point(99, 104));

                // 生年月日
                string birth_date;
                if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(dr[(string)g.kk.yla()])))
                    birth_date = Conversions.ToString(dr[(string)g.kk.yla()]);
                else
                    birth_date = "";
                d.Graphics.DrawString(birth_date, Font, System.Drawing.Brushes.Black, new System.Drawing.Point(99, 123));
                // 年齢
                string age;
                if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(dr[(string)g.kk.ylb()])))
                    age = Conversions.ToString(dr[(string)g.kk.ylb()]);
                else
                    age = "";
                d.Graphics.DrawString(age, Font, System.Drawing.Brushes.Black, new System.Drawing.Point(99, 143));
                decimal weight;
                // IsNumeric screens out DBNull and text, which count as 0 and so produce no weight
                // text.
                if (!Versioned.IsNumeric(RuntimeHelpers.GetObjectValue(dr[(string)g.kk.ylc()]))) // 体重
                    weight = 0m;
                else
                    weight = Conversions.ToDecimal(dr[(string)g.kk.ylc()]);
                string youthSign = "";
                // A value strictly between 0 and 1 is multiplied by 1000 and gets the yfv()
                // suffix: 0.45 gives 450 with the yfx() format. Exactly 1, anything above, and any
                // negative value keep their own number with the yfw() suffix, for example 3.2 with
                // yfx() then yfw(). Zero, including non-numeric input, gives an empty string.
                if (decimal.Compare(weight, 0m) > 0 && decimal.Compare(weight, System.Convert.ToDecimal(1)) < 0)
                {
                    decimal gram = decimal.Multiply(weight, 1000);
                    youthSign = gram.ToString((string)g.kk.yfx()) + g.kk.yfv();
                }
                else if (decimal.Compare(weight, 0m) == 0)
                {
                    youthSign = "";
                }
                else
                {
                    youthSign = weight.ToString((string)g.kk.yfx()) + g.kk.yfw();
                }

                d.Graphics.DrawString(youthSign, Font, System.Drawing.Brushes.Black, new System.Drawing.Point(229, 143));
                // ペットタトゥ
                string tattoo;
                // The g.kk.yld() column supplies the start date for the age calculation. Its raw
                // text also begins the registration line drawn below.
                if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(dr[(string)g.kk.yld()])))
                    tattoo = Conversions.ToString(dr[(string)g.kk.yld()]);
                else
                    tattoo = "";
                int kubun_pet = Conversions.ToInteger(dr[(string)g.kk.yle()]);
                // マイクロチップ
                string microchip;
                if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(dr[(string)g.kk.ylf()])))
                    microchip = Conversions.ToString(dr[(string)g.kk.ylf()]);
                else
                    microchip = "";
                // A four-character numeric value gets the g.kk.ylg() text appended before the date
                // test, so such values can become parseable. The line text below still starts from
                // the raw column, not from this appended form.
                if (tattoo.Length == 4 && Versioned.IsNumeric(tattoo))
                    tattoo = tattoo + g.kk.ylg();
                if (Information.IsDate(tattoo))
                {
                    string youthName_2 = Conversions.ToString(dr[(string)g.kk.yld()]); // ペット登録
                    // Returns years and months as strings, counted from the tattoo date to today,
                    // or to the microchip date for kind 1 when that parses.
                    string[] pets_age = getYouthAge(Conversions.ToDate(tattoo), kubun_pet, microchip);
                    // Any kind other than 1 adds the age with the yht() separator. Kind 0 is drawn
                    // at y=173 and kinds 2 and 3 at y=164, so any other kind, such as 4, builds
                    // the text but draws nothing.
                    if (kubun_pet != 1) // 犬以外
                    {
                        // When the year part equals g.kk.ylh(), only the months are shown
                        // (yht()+months+yli()); otherwise the years come first, joined to the
                        // months by ylj().
                        if (string.Compare(pets_age[0], (string)g.kk.ylh()) == 0)
                            youthName_2 = youthName_2 + g.kk.yht() + pets_age[1] + g.kk.yli();
                        else
                            youthName_2 = youthName_2 + g.kk.yht() + pets_age[0] + g.kk.ylj() + pets_age[1] + g.kk.yli();
                        switch (kubun_pet)
                        {
                            case 0: // その他
                                {
                                    // 表示場所ちょっとずらす
                                    d.Graphics.DrawString(youthName_2, Font, System.Drawing.Brushes.Black, new System.Drawing.Point(99, 173));
                                    break;
                                }

                            case 2:
                            case 3:
                                {
                                    d.Graphics.DrawString(youthName_2, Font, System.Drawing.Brushes.Black, new System.Drawing.Point(99, 164));
                                    break;
                                }
                        }
                    }
                    else
                    { // 以下犬だったとき
                        // For kind 1 the age, joined with ylk(), is added only when the microchip
                        // text parses as a date, because only then is getYouthAge measuring up to
                        // that date. Otherwise the raw registration text is drawn alone at y=164.
                        if (Information.IsDate(microchip))
                        {
                            if (string.Compare(pets_age[0], (string)g.kk.ylh()) == 0)
                                youthName_2 = youthName_2 + g.kk.ylk() + pets_age[1] + g.kk.yli();
                            else
                                youthName_2 = youthName_2 + g.kk.ylk() + pets_age[0] + g.kk.ylj() + pets_age[1] + g.kk.yli();
                        }
                        d.Graphics.DrawString(youthName_2, Font, System.Drawing.Brushes.Black, new System.Drawing.Point(99, 164));
                    }
                }
                // The microchip line at y=182 has its own suffix for each of kinds 1, 2 and 3 when
                // the microchip text parses as a date, and its own fixed text when it does not.
                // Kind 0 and any other value draw no microchip line.
                switch (kubun_pet)
                {
                    case 1:
                        {
                            if (Information.IsDate(microchip))
                                d.Graphics.DrawString(microchip + g.kk.yll(), Font, System.Drawing.Brushes.Black, new System.Drawing.Point(99, 182));
                            else
                                d.Graphics.DrawString((string)g.kk.ylm(), Font, System.Drawing.Brushes.Black, new System.Drawing.Point(99, 182));
                            break;
                        }

                    case 2:
                        {
                            if (Information.IsDate(microchip))
                                d.Graphics.DrawString(microchip + g.kk.yln(), Font, System.Drawing.Brushes.Black, new System.Drawing.Point(99, 182));
                            else
                                d.Graphics.DrawString((string)g.kk.ylo(), Font, System.Drawing.Brushes.Black, new System.Drawing.Point(99, 182));
                            break;
                        }

                    case 3:
                        {
                            if (Information.IsDate(microchip))
                                d.Graphics.DrawString(microchip + g.kk.ylp(), Font, System.Drawing.Brushes.Black, new System.Drawing.Point(99, 182));
                            else
                                d.Graphics.DrawString((string)g.kk.ylq(), Font, System.Drawing.Brushes.Black, new System.Drawing.Point(99, 182));
                            break;
                        }
                }
                // 保険契約
                string ins_syoumu;
                if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(dr[(string)g.kk.ylr()])))
                    ins_syoumu = Conversions.ToString(dr[(string)g.kk.ylr()]);
                else
                    ins_syoumu = "";
                d.Graphics.DrawString(ins_syoumu, Font, System.Drawing.Brushes.Black, new System.Drawing.Point(99, 203));
                // 保険会社
                string ins_shama;
                if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(dr[(string)g.kk.yls()])))
                    ins_shama = Conversions.ToString(dr[(string)g.kk.yls()]);
                else
                    ins_shama = "";
                d.Graphics.DrawString(ins_shama, Font, System.Drawing.Brushes.Black, new System.Drawing.Point(99, 223));
                // 保険会社番号
                string ins_shaban;
                if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(dr[(string)g.kk.ylt()])))
                    ins_shaban = Conversions.ToString(dr[(string)g.kk.ylt()]);
                else
                    ins_shaban = "";
                d.Graphics.DrawString(ins_shaban, Font, System.Drawing.Brushes.Black, new System.Drawing.Point(99, 243));
                // 保険証番号
                string ins_syouban;
                if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(dr[(string)g.kk.ylu()])))
                    ins_syouban = Conversions.ToString(dr[(string)g.kk.ylu()]);
                else
                    ins_syouban = "";
                d.Graphics.DrawString(ins_syouban, Font, System.Drawing.Brushes.Black, new System.Drawing.Point(99, 263));

                string ins_eigyou, ins_tell, insurent_t;
                ins_eigyou = "";
                if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(dr[(string)g.kk.ylv()])))
                    ins_eigyou = Conversions.ToString(dr[(string)g.kk.ylv()]);
                else
                    ins_eigyou = "";
                if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(dr[(string)g.kk.ylw()])))
                    ins_tell = Conversions.ToString(dr[(string)g.kk.ylw()]);
                else
                    ins_tell = "";
                // With agent text A and phone P the line reads ylx()+A+xtr()+P, and with A alone
                // just ylx()+A. With only P it reads ylz()+yma()+P, and with neither it is empty.
                // DrawPetInfo150 uses yly() where this uses xtr().
                if (string.Compare(ins_eigyou, "") != 0)
                    insurent_t = g.kk.ylx() + ins_eigyou + (string.Compare(ins_tell, "") != 0 ? g.kk.xtr() + ins_tell : "");
                else if (string.Compare(ins_tell, "") != 0)
                    insurent_t = g.kk.ylz() + (string.Compare(ins_tell, "") != 0 ? g.kk.yma() + ins_tell : "");
                else
                    insurent_t = "";
                d.Graphics.DrawString(insurent_t, Font, System.Drawing.Brushes.Black, new System.Drawing.Point(99, 283));
                string policynum;
                if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(dr[(string)g.kk.ymb()])))
                    policynum = Conversions.ToString(dr[(string)g.kk.ymb()]);
                else
                    policynum = "";
                string insu;   // 保険満了
                if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(dr[(string)g.kk.ymc()])))
                    insu = Conversions.ToString(dr[(string)g.kk.ymc()]);
                else
                    insu = "";
                // When the expiry text parses as a date, its first two characters are dropped and
                // it is appended as ymd()+rest+yme(). A 10-character value keeps its last 8, and
                // the result is drawn 1pt smaller at (98,304). Expiry text that is empty or not a
                // date leaves the policy number drawn alone at (100,303), so that text itself is
                // not shown.
                if (string.Compare(insu, "") != 0)
                {
                    if (Information.IsDate(insu))
                    {
                        // Substring(2) depends on the value being at least two characters long. A
                        // shorter string that still passed IsDate would throw here, and the catch
                        // would leave the remarks prefix undrawn for this paint.
                        insu = insu.Substring(2);
                        policynum = policynum + g.kk.ymd() + insu + g.kk.yme();
                        using (var f = new System.Drawing.Font(Font.FontFamily.Name, Font.Size - 1f))
                            d.Graphics.DrawString(policynum, f, System.Drawing.Brushes.Black, new System.Drawing.Point(98, 304));
                    }
                    else
                    {
                        d.Graphics.DrawString(policynum, Font, System.Drawing.Brushes.Black, new System.Drawing.Point(100, 303)); // もし、有効期限が日付であらず、なにか文字列で埋まっていたとき表示
                    }
                }
                else
                {
                    d.Graphics.DrawString(policynum, Font, System.Drawing.Brushes.Black, new System.Drawing.Point(100, 303));
                }
                string comment;
                if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(dr[(string)g.kk.ymf()])))
                    comment = Conversions.ToString(dr[(string)g.kk.ymf()]);
                else
                    comment = "";
                // Non-empty remarks are drawn with the g.kk.ymg() prefix in a 9pt font of the
                // family named by g.kk.yfy(). They go in a 91x44 box at (2,344), just under the
                // heading column fill that ends at 341. Far alignment right-aligns each line
                // against the column edge, and the rectangle overload wraps and clips text to that
                // box.
                if (string.Compare(comment, "") != 0)
                {
                    var drawFormat = new System.Drawing.StringFormat();
                    try
                    {
                        drawFormat.Alignment = System.Drawing.StringAlignment.Far;
                        drawFormat.LineAlignment = System.Drawing.StringAlignment.Near;
                        using (var f = new System.Drawing.Font((string)g.kk.yfy(), 9f))
                        {
                            var fRect = new System.Drawing.Rectangle(2, 344, 91, 44);
                            d.Graphics.DrawString(g.kk.ymg() + comment, f, System.Drawing.Brushes.Black, fRect, drawFormat);
                        }
                    }
                    finally
                    {
                        // The StringFormat is disposed in finally, so it is released even if
                        // creating the font or drawing throws.
                        if (drawFormat is System.IDisposable)
                            ((System.IDisposable)drawFormat).Dispose();
                    }
                }
            }
            catch (System.Exception ex)
            {
                ProjectData.SetProjectError(ex);
                ProjectData.ClearProjectError();
            }
        }

        /// <summary>
        /// Draws the same fields, under the same rules and with the same g.kk columns, as
        /// DrawPetInfo, but for the large card. tab1X=122 sits right of the divider at 117, and
        /// tab2Y is a running cursor advanced by 25 per row and by 52 or 51 at the two
        /// double-height rows, following DrawFrameLarge's rule loop. Other differences are a 10pt
        /// owner line, an 11pt remarks font and the yly() separator.
        /// </summary>
        private void DrawPetInfo150(System.Windows.Forms.PaintEventArgs d)
        {
            try // 飼主情報
            {
                int tab1X = 122, tab2Y = 2;
                d.Graphics.DrawString(Conversions.ToString(dr[(string)g.kk.yhm()]), Font, System.Drawing.Brushes.Black, new System.Drawing.Point(tab1X, tab2Y));

                // '飼い主ふりがな
                if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(dr[(string)g.kk.ykr()])))
                    d.Graphics.DrawString(Conversions.ToString(dr[(string)g.kk.ykr()]), Font, System.Drawing.Brushes.Black, new System.Drawing.Point(tab1X + 162, tab2Y));
                else
                    d.Graphics.DrawString("", Font, System.Drawing.Brushes.Black, new System.Drawing.Point(tab1X + 162, tab2Y));
                // tab2Y moves from 2 to 27. The owner text goes at (124,29) and the name at
                // (122,47), both inside the double row from 25 to 76.
                tab2Y += 25;
                string sMainTel;
                if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(dr[(string)g.kk.yks()])))
                    sMainTel = Conversions.ToString(dr[(string)g.kk.yks()]);
                else
                    sMainTel = "";
                using (var fontT = new System.Drawing.Font(Font.FontFamily, 10f)) // 飼い主名
                    d.Graphics.DrawString(sMainTel, fontT, System.Drawing.Brushes.Black, new System.Drawing.Point(tab1X + 2, tab2Y + 2));
                int kubun = Conversions.ToInteger(dr[(string)g.kk.yke()]);
                // '呼称名
                string youthName;
                if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(dr[(string)g.kk.yhn()])))
                    youthName = Conversions.ToString(dr[(string)g.kk.yhn()]);
                else
                    youthName = "";
                if (string.Compare(youthName, "") != 0)
                    youthName = global::w.EtcFunction.GetAjustLengthString(youthName, lblPetName);
                else
                    youthName = (string)g.kk.ykt();
                d.Graphics.DrawString(youthName, lblPetName.Font, System.Drawing.Brushes.Black, new System.Drawing.Point(tab1X, tab2Y + 20));
                // 27+52 = 79, three pixels below the rule at 76. Each +25 after this keeps the
                // next field 3 px below its rule: 104, 129, 154 and 179 for rules at 101 to 176.
                tab2Y += 52; // ここからタブ2.5
                             // 犬種名
                string product;
                if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(dr[(string)g.kk.yku()])))
                    product = Conversions.ToString(dr[(string)g.kk.yku()]);
                else
                    product = "";
                d.Graphics.DrawString(product, Font, System.Drawing.Brushes.Black, new System.Drawing.Point(tab1X, tab2Y));
                tab2Y += 25;
                // 毛色
                string fur;
                if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(dr[(string)g.kk.ykv()])))
                    fur = Conversions.ToString(dr[(string)g.kk.ykv()]);
                else
                    fur = "";
                d.Graphics.DrawString(fur, Font, System.Drawing.Brushes.Black, new System.Drawing.Point(tab1X, tab2Y));
                tab2Y += 25;
                // 性別、去勢・不妊         
                string seibetsu_kubun = sex_string(Conversions.ToInteger(dr[(string)g.kk.ykw()]));
                if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(dr[(string)g.kk.ykx()])) && string.Compare(Conversions.ToString(dr[(string)g.kk.ykx()]), "") != 0)
                {
                    switch (Conversions.ToInteger(dr[(string)g.kk.ykw()]))
                    {
                        case 3: // 去勢 含む:
                            {
                                seibetsu_kubun = seibetsu_kubun + g.kk.yky() + Conversions.ToString(dr[(string)g.kk.ykx()]) + g.kk.ycw();
                                break;
                            }

                        case 4: // 不妊 含む:
                            {
                                seibetsu_kubun = seibetsu_kubun + g.kk.ykz() + Conversions.ToString(dr[(string)g.kk.ykx()]) + g.kk.ycw();
                                break;
                            }
                    }
                }
                d.Graphics.DrawString(seibetsu_kubun, Font, System.Drawing.Brushes.Black, new System.Drawing.Point(tab1X, tab2Y));
                tab2Y += 25;
                // 生年月日
                string birth_date;
                if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(dr[(string)g.kk.yla()])))
                    birth_date = Conversions.ToString(dr[(string)g.kk.yla()]);
                else
                    birth_date = "";
                d.Graphics.DrawString(birth_date, Font, System.Drawing.Brushes.Black, new System.Drawing.Point(tab1X, tab2Y));
                tab2Y += 25;
                // 年齢
                string age;
                if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(dr[(string)g.kk.ylb()])))
                    age = Conversions.ToString(dr[(string)g.kk.ylb()]);
                else
                    age = "";
                d.Graphics.DrawString(age, Font, System.Drawing.Brushes.Black, new System.Drawing.Point(tab1X, tab2Y));
                decimal weight;
                if (!Versioned.IsNumeric(RuntimeHelpers.GetObjectValue(dr[(string)g.kk.ylc()]))) // 体重
                    weight = 0m;
                else
                    weight = Conversions.ToDecimal(dr[(string)g.kk.ylc()]);
                string youthSign = "";
                if (decimal.Compare(weight, 0m) > 0 && decimal.Compare(weight, System.Convert.ToDecimal(1)) < 0)
                {
                    decimal gram = decimal.Multiply(weight, 1000);
                    youthSign = gram.ToString((string)g.kk.yfx()) + g.kk.yfv();
                }
                else if (decimal.Compare(weight, 0m) == 0)
                {
                    youthSign = "";
                }
                else
                {
                    youthSign = weight.ToString((string)g.kk.yfx()) + g.kk.yfw();
                }

                // Weight goes in the second column at tab1X+162 = 284 on the same row as age, to
                // the right of the cell at x=215 that holds the second heading.
                d.Graphics.DrawString(youthSign, Font, System.Drawing.Brushes.Black, new System.Drawing.Point(tab1X + 162, tab2Y));
                // tab2Y becomes 204 for the double row from 201 to 252. The registration line goes
                // at 216 for kind 0 or 205 otherwise, and the microchip line at 228.
                tab2Y += 25;

                // ペットタトゥ
                string tattoo;
                if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(dr[(string)g.kk.yld()])))
                    tattoo = Conversions.ToString(dr[(string)g.kk.yld()]);
                else
                    tattoo = "";
                int kubun_pet = Conversions.ToInteger(dr[(string)g.kk.yle()]);
                // マイクロチップ
                string microchip;
                if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(dr[(string)g.kk.ylf()])))
                    microchip = Conversions.ToString(dr[(string)g.kk.ylf()]);
                else
                    microchip = "";
                if (tattoo.Length == 4 && Versioned.IsNumeric(tattoo))
                    tattoo = tattoo + g.kk.ylg();
                if (Information.IsDate(tattoo))
                {
                    string youthName_2 = Conversions.ToString(dr[(string)g.kk.yld()]); // ペット登録
                    string[] pets_age = getYouthAge(Conversions.ToDate(tattoo), kubun_pet, microchip);
                    if (kubun_pet != 1) // 犬以外
                    {
                        if (string.Compare(pets_age[0], (string)g.kk.ylh()) == 0)
                            youthName_2 = youthName_2 + g.kk.yht() + pets_age[1] + g.kk.yli();
                        else
                            youthName_2 = youthName_2 + g.kk.yht() + pets_age[0] + g.kk.ylj() + pets_age[1] + g.kk.yli();
                        switch (kubun_pet)
                        {
                            case 0: // その他
                                {
                                    // 表示場所ちょっとずらす
                                    d.Graphics.DrawString(youthName_2, Font, System.Drawing.Brushes.Black, new System.Drawing.Point(tab1X, tab2Y + 12));
                                    break;
                                }

                            case 2:
                            case 3:
                                {
                                    d.Graphics.DrawString(youthName_2, Font, System.Drawing.Brushes.Black, new System.Drawing.Point(tab1X, tab2Y + 1));
                                    break;
                                }
                        }
                    }
                    else
                    {
                        if (Information.IsDate(microchip))
                        {
                            if (string.Compare(pets_age[0], (string)g.kk.ylh()) == 0)
                                youthName_2 = youthName_2 + g.kk.ylk() + pets_age[1] + g.kk.yli();
                            else
                                youthName_2 = youthName_2 + g.kk.ylk() + pets_age[0] + g.kk.ylj() + pets_age[1] + g.kk.yli();
                        }
                        d.Graphics.DrawString(youthName_2, Font, System.Drawing.Brushes.Black, new System.Drawing.Point(tab1X, tab2Y + 1));
                    }
                }
                switch (kubun_pet)
                {
                    case 1:
                        {
                            if (Information.IsDate(microchip))
                                d.Graphics.DrawString(microchip + g.kk.yll(), Font, System.Drawing.Brushes.Black, new System.Drawing.Point(tab1X, tab2Y + 24));
                            else
                                d.Graphics.DrawString((string)g.kk.ylm(), Font, System.Drawing.Brushes.Black, new System.Drawing.Point(tab1X, tab2Y + 24));
                            break;
                        }

                    case 2:
                        {
                            if (Information.IsDate(microchip))
                                d.Graphics.DrawString(microchip + g.kk.yln(), Font, System.Drawing.Brushes.Black, new System.Drawing.Point(tab1X, tab2Y + 24));
                            else
                                d.Graphics.DrawString((string)g.kk.ylo(), Font, System.Drawing.Brushes.Black, new System.Drawing.Point(tab1X, tab2Y + 24));
                            break;
                        }

                    case 3:
                        {
                            if (Information.IsDate(microchip))
                                d.Graphics.DrawString(microchip + g.kk.ylp(), Font, System.Drawing.Brushes.Black, new System.Drawing.Point(tab1X, tab2Y + 24));
                            else
                                d.Graphics.DrawString((string)g.kk.ylq(), Font, System.Drawing.Brushes.Black, new System.Drawing.Point(tab1X, tab2Y + 24));
                            break;
                        }
                }
                // 204+51 = 255, three pixels below the rule at 252. The insurance rows then land
                // at 255, 280, 305, 330, 355 and 380, matching rules 252 to 377.
                tab2Y += 51; // ここからタブ3
                             // 保険契約
                string ins_syoumu;
                if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(dr[(string)g.kk.ylr()])))
                    ins_syoumu = Conversions.ToString(dr[(string)g.kk.ylr()]);
                else
                    ins_syoumu = "";
                d.Graphics.DrawString(ins_syoumu, Font, System.Drawing.Brushes.Black, new System.Drawing.Point(tab1X, tab2Y));
                tab2Y += 25;
                // 保険会社
                string ins_shama;
                if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(dr[(string)g.kk.yls()])))
                    ins_shama = Conversions.ToString(dr[(string)g.kk.yls()]);
                else
                    ins_shama = "";
                d.Graphics.DrawString(ins_shama, Font, System.Drawing.Brushes.Black, new System.Drawing.Point(tab1X, tab2Y));
                tab2Y += 25;
                // 保険会社番号
                string ins_shaban;
                if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(dr[(string)g.kk.ylt()])))
                    ins_shaban = Conversions.ToString(dr[(string)g.kk.ylt()]);
                else
                    ins_shaban = "";
                d.Graphics.DrawString(ins_shaban, Font, System.Drawing.Brushes.Black, new System.Drawing.Point(tab1X, tab2Y));
                tab2Y += 25;
                // 保険証番号
                string ins_syouban;
                if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(dr[(string)g.kk.ylu()])))
                    ins_syouban = Conversions.ToString(dr[(string)g.kk.ylu()]);
                else
                    ins_syouban = "";
                d.Graphics.DrawString(ins_syouban, Font, System.Drawing.Brushes.Black, new System.Drawing.Point(tab1X, tab2Y));
                tab2Y += 25;
                string ins_eigyou, ins_tell, insurent_t;
                ins_eigyou = "";
                if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(dr[(string)g.kk.ylv()])))
                    ins_eigyou = Conversions.ToString(dr[(string)g.kk.ylv()]);
                else
                    ins_eigyou = "";
                if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(dr[(string)g.kk.ylw()])))
                    ins_tell = Conversions.ToString(dr[(string)g.kk.ylw()]);
                else
                    ins_tell = "";
                if (string.Compare(ins_eigyou, "") != 0)
                    insurent_t = g.kk.ylx() + ins_eigyou + (string.Compare(ins_tell, "") != 0 ? g.kk.yly() + ins_tell : "");
                else if (string.Compare(ins_tell, "") != 0)
                    insurent_t = g.kk.ylz() + (string.Compare(ins_tell, "") != 0 ? g.kk.yma() + ins_tell : "");
                else
                    insurent_t = "";
                d.Graphics.DrawString(insurent_t, Font, System.Drawing.Brushes.Black, new System.Drawing.Point(tab1X, tab2Y));
                tab2Y += 25;
                string policynum;
                if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(dr[(string)g.kk.ymb()])))
                    policynum = Conversions.ToString(dr[(string)g.kk.ymb()]);
                else
                    policynum = "";
                string insu;   // 保険満了
                if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(dr[(string)g.kk.ymc()])))
                    insu = Conversions.ToString(dr[(string)g.kk.ymc()]);
                else
                    insu = "";
                if (string.Compare(insu, "") != 0)
                {
                    if (Information.IsDate(insu))
                    {
                        insu = insu.Substring(2);
                        policynum = policynum + g.kk.ymd() + insu + g.kk.yme();
                        // The one-point-smaller expiry variant is nudged one pixel left and one
                        // down compared with the plain policy line, the same offset the standard
                        // layout uses between (98,304) and (100,303) less one step.
                        using (var f = new System.Drawing.Font(Font.FontFamily.Name, Font.Size - 1f))
                            d.Graphics.DrawString(policynum, f, System.Drawing.Brushes.Black, new System.Drawing.Point(tab1X - 1, tab2Y + 1));
                    }
                    else
                    {
                        d.Graphics.DrawString(policynum, Font, System.Drawing.Brushes.Black, new System.Drawing.Point(tab1X, tab2Y)); // もし、有効期限が日付であらず、なにか文字列で埋まっていたとき表示
                    }
                }
                else
                {
                    d.Graphics.DrawString(policynum, Font, System.Drawing.Brushes.Black, new System.Drawing.Point(tab1X, tab2Y));
                }
                string comment;
                if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(dr[(string)g.kk.ymf()])))
                    comment = Conversions.ToString(dr[(string)g.kk.ymf()]);
                else
                    comment = "";
                if (string.Compare(comment, "") != 0)
                {
                    var drawFormat = new System.Drawing.StringFormat();
                    try
                    {
                        drawFormat.Alignment = System.Drawing.StringAlignment.Far;
                        drawFormat.LineAlignment = System.Drawing.StringAlignment.Near;
                        using (var f = new System.Drawing.Font((string)g.kk.yfy(), 11f))
                        {
                            // The remarks box is 113x54 at (2,435). It sits below the heading
                            // fill, which ends at 429, and inside the divider at 117, so right
                            // alignment puts the text against the column edge.
                            var fRect = new System.Drawing.Rectangle(2, 435, 113, 54);
                            d.Graphics.DrawString(g.kk.ymg() + comment, f, System.Drawing.Brushes.Black, fRect, drawFormat);
                        }
                    }
                    finally
                    {
                        if (drawFormat is System.IDisposable)
                            ((System.IDisposable)drawFormat).Dispose();
                    }
                }
            }
            catch (System.Exception ex)
            {
                ProjectData.SetProjectError(ex);
                ProjectData.ClearProjectError();
            }
        }

        /// <summary>
        /// Codes 0 to 4 each map to their own g.kk string. Any other code, including a negative
        /// one, falls back to the code-0 string, so the result is never null.
        /// </summary>
        private string sex_string(int seibetsu_kubun)
        {
            string sex;
            switch (seibetsu_kubun)
            {
                case 0:
                    {
                        sex = (string)g.kk.ykm();
                        break;
                    }

                case 1:
                    {
                        sex = (string)g.kk.ykn();
                        break;
                    }

                case 2:
                    {
                        sex = (string)g.kk.yko();
                        break;
                    }

                case 3:
                    {
                        sex = (string)g.kk.ykp();
                        break;
                    }

                case 4:
                    {
                        sex = (string)g.kk.ykq();
                        break;
                    }

                default:
                    {
                        sex = (string)g.kk.ykm();
                        break;
                    }
            }
            return sex;
        }

        /// <summary>
        /// d is the start date, e the kind and i the microchip text. Only kind 1 with a parseable i
        /// measures up to that date; every other case measures up to the current date and time,
        /// though only year, month and day are used. The result is {years, months} as strings, or
        /// {"", ""} if anything inside throws.
        /// </summary>
        private string[] getYouthAge(global::System.DateTime d, int e, string i)
        {
            string[] ret = new string[] { "", "" };
            try
            {
                global::System.DateTime sinDate;
                if (e == 1 && Information.IsDate(i))
                {
                    sinDate = Conversions.ToDate(i);
                }
                else // 日付じゃなかったときは、システム日付。
                {
                    sinDate = DateAndTime.Now;
                }
                // Months borrow from years and days borrow from months. Start Y/8/20 with
                // reference (Y+5)/3/10 gives 5, -5, -10; the negative day makes months -6, and the
                // negative month gives 4 years 6 months. Start Y/3/15 with reference (Y+2)/3/14
                // gives 2, 0, -1, then 1 year 11 months.
                int wAgeY = sinDate.Year - d.Year; // 年
                int wAgeM = sinDate.Month - d.Month; // ヶ月
                int wAgeD = sinDate.Day - d.Day;
                if (wAgeD < 0)
                {
                    wAgeM = wAgeM - 1;
                }

                if (wAgeM < 0)
                {
                    wAgeY = wAgeY - 1;
                    wAgeM = 12 + wAgeM;
                }

                // ret is only replaced at the very end, so a failure part-way through leaves the
                // two empty strings it started with.
                ret = new string[] { wAgeY.ToString(), wAgeM.ToString() };
            }
            catch (System.Exception ex)
            {
                ProjectData.SetProjectError(ex);
                ProjectData.ClearProjectError();
            }
            return ret;
        }

        /// <summary>
        /// Two remark columns are read: g.kk.ykk() holds possible RTF and g.kk.ykj() a plain-text
        /// version. Setting Rtf or Text replaces whatever the box showed for the previous row.
        /// </summary>
        private void DisplayRemarks(global::System.Data.DataRow d)
        {
            string izuZai;
            if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(d[(string)g.kk.ykj()])))
                izuZai = Conversions.ToString(d[(string)g.kk.ykj()]);
            else
                izuZai = "";
            string izuBink;
            if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(d[(string)g.kk.ykk()])))
                izuBink = Conversions.ToString(d[(string)g.kk.ykk()]);
            else
                izuBink = "";
            // Only text that starts with the g.kk.ykl() prefix is tried as RTF. If the RichTextBox
            // rejects it and throws, the plain column is shown instead, and any other text goes
            // straight to the plain column.
            if (izuBink.StartsWith((string)g.kk.ykl()))
            {
                try
                {
                    rtText.Rtf = izuBink;
                }
                catch (System.Exception ex)
                {
                    ProjectData.SetProjectError(ex);
                    rtText.Text = izuZai;
                    ProjectData.ClearProjectError();
                }
            }
            else
            {
                rtText.Text = izuZai;
            }
        }

        /// <summary>
    /// PictureBox表示時のイベント(改めてPaintEvent)
    /// </summary>
    /// <param name="sender"></param>
    /// <param name="pe"></param>
    /// <remarks></remarks>
        private void pbxStartGK_Paint(object d, System.Windows.Forms.PaintEventArgs e)
        {
            // Runs after the PictureBox has painted itself. While the box is disabled it draws the
            // current image over it in the disabled style at the Padding offset, (1,1) from
            // AddControls; an enabled box gets no extra drawing.
            try
            {
                if (d != null)
                {
                    System.Windows.Forms.PictureBox pic = (System.Windows.Forms.PictureBox)d;
                    if (!pic.Enabled) // NOT編集可能時
                        System.Windows.Forms.ControlPaint.DrawImageDisabled(e.Graphics, pic.Image, pic.Padding.Left, pic.Padding.Top, System.Drawing.Color.Transparent);
                }
            }
            catch (System.Exception ex)
            {
                ProjectData.SetProjectError(ex);
                ProjectData.ClearProjectError();
            }
        }

        /// <summary>
    /// PictureBox表示時のイベント(改めてPaintEvent)
    /// </summary>
    /// <param name="sender"></param>
    /// <param name="pe"></param>
    /// <remarks></remarks>
        private void pbxStartXL_Paint(object d, System.Windows.Forms.PaintEventArgs e)
        {
            // Same disabled-state overlay as pbxStartGK_Paint, applied to the second icon.
            try
            {
                if (d != null)
                {
                    System.Windows.Forms.PictureBox pic = (System.Windows.Forms.PictureBox)d;
                    if (!pic.Enabled) // NOT編集可能時
                        System.Windows.Forms.ControlPaint.DrawImageDisabled(e.Graphics, pic.Image, pic.Padding.Left, pic.Padding.Top, System.Drawing.Color.Transparent);
                }
            }
            catch (System.Exception ex)
            {
                ProjectData.SetProjectError(ex);
                ProjectData.ClearProjectError();
            }
        }

        /// <summary>
    /// マウスカーソルがコントロールに入った場合
    /// </summary>
    /// <param name="sender"></param>
    /// <param name="e"></param>
    /// <remarks></remarks>
        private void pbxStartGK_MouseEnter(object d, System.EventArgs e)
        {
            // Acts only on an enabled box that has an image. The current image is disposed before
            // it is replaced, so repeated hovering does not pile up bitmaps. The 1.0f version
            // shown here is swapped back to 0.85f by the matching MouseLeave.
            try
            {
                System.Windows.Forms.PictureBox pic = (System.Windows.Forms.PictureBox)d;
                if (pic.Image != null && pic.Enabled)
                {
                    pic.Image.Dispose();
                    pic.Image = global::w.EtcFunction.GetImageOpacityChanged(EvviZo.My.Resources.Resources.icon_word, 1.0f);
                }
            }
            catch (System.Exception ex)
            {
                ProjectData.SetProjectError(ex);
                ProjectData.ClearProjectError();
            }
        }

        /// <summary>
    /// マウスカーソルがコントロールから離れた場合
    /// </summary>
    /// <param name="sender"></param>
    /// <param name="e"></param>
    /// <remarks></remarks>
        private void pbxStartGK_MouseLeave(object d, System.EventArgs e)
        {
            // Restores the resting 0.85f image under the same conditions as MouseEnter. A disabled
            // box keeps whatever image it had when it was disabled.
            try
            {
                System.Windows.Forms.PictureBox pic = (System.Windows.Forms.PictureBox)d;
                if (pic.Image != null && pic.Enabled)
                {
                    pic.Image.Dispose();
                    pic.Image = global::w.EtcFunction.GetImageOpacityChanged(EvviZo.My.Resources.Resources.icon_word, 0.85f);
                }
            }
            catch (System.Exception ex)
            {
                ProjectData.SetProjectError(ex);
                ProjectData.ClearProjectError();
            }
        }

        /// <summary>
    /// マウスカーソルがコントロールに入った場合
    /// </summary>
    /// <param name="sender"></param>
    /// <param name="e"></param>
    /// <remarks></remarks>
        private void pbxStartXL_MouseEnter(object d, System.EventArgs e)
        {
            // The same hover swap as the first icon, but built from the icon_excel resource.
            try
            {
                System.Windows.Forms.PictureBox pic = (System.Windows.Forms.PictureBox)d;
                if (pic.Image != null && pic.Enabled)
                {
                    pic.Image.Dispose();
                    pic.Image = global::w.EtcFunction.GetImageOpacityChanged(EvviZo.My.Resources.Resources.icon_excel, 1.0f);
                }
            }
            catch (System.Exception ex)
            {
                ProjectData.SetProjectError(ex);
                ProjectData.ClearProjectError();
            }
        }

        /// <summary>
    /// マウスカーソルがコントロールから離れた場合
    /// </summary>
    /// <param name="sender"></param>
    /// <param name="e"></param>
    /// <remarks></remarks>
        private void pbxStartXL_MouseLeave(object d, System.EventArgs e)
        {
            // Restores the icon_excel resting image at 0.85f when the cursor leaves an enabled
            // box.
            try
            {
                System.Windows.Forms.PictureBox pic = (System.Windows.Forms.PictureBox)d;
                if (pic.Image != null && pic.Enabled)
                {
                    pic.Image.Dispose();
                    pic.Image = global::w.EtcFunction.GetImageOpacityChanged(EvviZo.My.Resources.Resources.icon_excel, 0.85f);
                }
            }
            catch (System.Exception ex)
            {
                ProjectData.SetProjectError(ex);
                ProjectData.ClearProjectError();
            }
        }

        /// <summary>
    /// クリックイベント
    /// </summary>
    /// <param name="sender"></param>
    /// <param name="e"></param>
    /// <remarks></remarks>
        private void pbxStartGK_Click(object d, System.EventArgs e)
        {
            // Tag is converted to a string and handed to Process.Start. Any failure, for example
            // from the empty Tag set by AddControls and ClearData, is swallowed, so the click
            // simply does nothing.
            try
            {
                System.Windows.Forms.PictureBox pb = (System.Windows.Forms.PictureBox)d;
                System.Diagnostics.Process.Start(Conversions.ToString(pb.Tag));
            }
            catch (System.Exception ex)
            {
                ProjectData.SetProjectError(ex);
                ProjectData.ClearProjectError();
            }
        }

        /// <summary>
    /// クリックイベント(記録)
    /// </summary>
    /// <param name="sender"></param>
    /// <param name="e"></param>
    /// <remarks></remarks>
        private void pbxStartXL_Click(object d, System.EventArgs e)
        {
            // The same launch as the first icon, using this box's own Tag string.
            try
            {
                System.Windows.Forms.PictureBox pb = (System.Windows.Forms.PictureBox)d;
                System.Diagnostics.Process.Start(Conversions.ToString(pb.Tag));
            }
            catch (System.Exception ex)
            {
                ProjectData.SetProjectError(ex);
                ProjectData.ClearProjectError();
            }
        }

        /// <summary>
        /// Changes visibility only and leaves Enabled and Tag alone; ClearData and DisplayData do
        /// not change Visible.
        /// </summary>
        internal void HideDocumentButtons()
        {
            pbxStartGK.Visible = false;
            pbxStartXL.Visible = false;
        }

        /// <summary>
    /// 区分に応じた割引ステッカーの表示
    /// </summary>
    /// <param name="d"></param>
    /// <remarks></remarks>
        private void DisplayDiscountSticker(global::System.Data.DataRow d)
        {
            // The g.kk.yke() value 1 or 2 selects one of two sticker images, and any other integer
            // clears it. A value ToInteger cannot convert throws, which DisplayData swallows; the
            // sticker then keeps the image from the previous row, since this is the last step.
            switch (Conversions.ToInteger(d[(string)g.kk.yke()]))
            {
                case 1:
                    {
                        pbxDiscountSticker.BackgroundImage = EvviZo.My.Resources.Resources.img_discount1;
                        break;
                    }

                case 2:
                    {
                        pbxDiscountSticker.BackgroundImage = EvviZo.My.Resources.Resources.img_discount2;
                        break;
                    }

                default:
                    {
                        pbxDiscountSticker.BackgroundImage = null;
                        break;
                    }
            }
        }

        /// <summary>
        /// Clicking the box gives it focus and places a caret, so the caret is hidden on mouse
        /// down.
        /// </summary>
        private void rtText_MouseDown(object obj, System.EventArgs ev)
        {
            HideCaret(this.rtText.Handle);
        }

        /// <summary>
        /// Hidden again on mouse up, since releasing the button can place the caret again after the
        /// mouse-down call.
        /// </summary>
        private void rtText_MouseUp(object obj, System.EventArgs ev)
        {
            HideCaret(rtText.Handle);
        }
    }
}
