/*
 * Holds shared helpers that live in a part of the partial class EtcFunction. WriteTextLog and
 * WriteDailyLog append lines to log files and swallow any write error. ProgressForm shows a
 * borderless, centred message window over a parent form. Impl contains static helpers for license
 * codes, age calculation, byte-based string slicing and WinForms event handlers that filter keys,
 * limit byte length, format amounts and lay out counter codes. Several handlers share static
 * fields with each other: pic_cover is shared by CoverWithDarkImage and RemoveDarkCover, and
 * text_amount_on_enter by the two amount-box handlers, so each pair must run in order on one
 * control at a time.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Imaging;
using System.IO;
using System.Runtime.InteropServices;
using System.Text;
using System.Threading;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using g;

namespace w
{
    internal partial class EtcFunction
    {
        /// <summary>
        /// テキストファイルにログ出力
        /// </summary>
        /// <param name="f">出力する文字列</param>
        internal static void WriteTextLog(string f)
        {
            // Appends only when the file at rqp already exists; the method never creates it, so
            // nothing is logged until that file is in place.
            if (!File.Exists(rqp))
            {
                return;
            }

            try
            {
                using (StreamWriter writer = new StreamWriter(rqp, true))
                {
                    writer.WriteLine(f);
                }
            }
            catch (Exception ex)
            {
                // Any write failure is recorded in the Visual Basic error object and cleared at
                // once, so the caller never sees an exception and the line is simply lost.
                ProjectData.SetProjectError(ex);
                ProjectData.ClearProjectError();
            }
        }

        /// <summary>
        /// 日付別のログファイルに出力
        /// </summary>
        /// <param name="f">出力する文字列</param>
        internal static void WriteDailyLog(string f)
        {
            try
            {
                // The clock is read once, so the whole file name is built from one timestamp.
                var dtNow = DateTime.Now;

                // カレントの1つ上層のディレクトリ
                string filePath = Path.GetDirectoryName(Application.StartupPath);

                // ログ出力対象ファイル作成
                string filclipath = filePath +
                                           (string)kk.aany() +
                                           dtNow.ToString((string)kk.zfl()) +
                                           (string)kk.aanz();

                // The path is plain concatenation: the parent of the startup folder, then
                // kk.aany(), the current time formatted with kk.zfl(), then kk.aanz(). The code
                // adds no separator of its own. Append mode creates a missing file, so every
                // distinct formatted time value gets its own file. Failures are swallowed as in
                // WriteTextLog.
                using (StreamWriter writer = new StreamWriter(filclipath, true))
                {
                    writer.WriteLine(f);
                }
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                ProjectData.ClearProjectError();
            }
        }

        /// <summary>
        /// The body is empty, so attaching this handler to a report event has no effect.
        /// </summary>
        internal static void a(object f, C1.C1Report.ReportEventArgs i)
        {
        }

        // メッセージ表示 Form
        private class ProgressForm : Form
        {
            /// <summary>
            /// Holds the text until ProgressForm_Load copies it into the label, because the label
            /// is laid out only at load time.
            /// </summary>
            private string message;
            private Label messageLabel;
            /// <summary>
            /// Window class style bit that Windows reads when the window is created.
            /// </summary>
            private const int CS_DROPSHADOW = 0x00020000; // ドロップシャドウをサポートするための定数
            protected override CreateParams CreateParams
            {
                get
                {
                    // CreateParams is read when the handle is created, so OR-ing the shadow bit
                    // here gives the borderless window a drop shadow and keeps the base styles.
                    CreateParams cp = base.CreateParams;
                    cp.ClassStyle = cp.ClassStyle | CS_DROPSHADOW;
                    return cp;
                }
            }

            public ProgressForm(string msg, Form parent)
            {
                // Wired before anything else so the label layout in ProgressForm_Load runs when
                // the form is first shown.
                Load += ProgressForm_Load;
                messageLabel = new Label();
                message = msg;
                // Setting Owner keeps this window above the parent and ties it to the parent's
                // lifetime.
                Owner = parent;
                // 枠なし
                FormBorderStyle = FormBorderStyle.None;
                // 幅・高さ
                Size = new Size(260, 120);
                // 位置を中央に
                StartPosition = FormStartPosition.Manual;

                // Manual placement centres the form over the parent. Example: parent at (100, 50)
                // sized 800×600 with this 260×120 form gives x = 100 + 400 − 130 = 370 and y = 50
                // + 300 − 60 = 290. The parent's Location is used, so the result is in the same
                // coordinates as the parent's position.
                Location = new Point(
                    (int)Math.Round(parent.Location.X + parent.Width / 2.0 - Width / 2.0),
                    (int)Math.Round(parent.Location.Y + parent.Height / 2.0 - Height / 2.0));

                // The black background shows only around the white label, so it appears as a
                // frame.
                BackColor = Color.Black;
                ShowInTaskbar = false;

                // The label is added now but sized and filled only in the Load handler.
                Controls.Add(messageLabel);
            }

            private void ProgressForm_Load(object sender, EventArgs e)
            {
                // ラベルを作成
                messageLabel.Size = checked(new Size(Width - 4, Height - 4));
                // The label is inset by 2 pixels on each side. For the 260×120 form it is 256×116,
                // which leaves a 2-pixel black border.
                messageLabel.Location = new Point(2, 2);
                messageLabel.TextAlign = ContentAlignment.MiddleCenter;
                messageLabel.BackColor = Color.White;
                messageLabel.BorderStyle = BorderStyle.None;
                messageLabel.Font = new Font((string)kk.xmq(), 9);
                messageLabel.Text = message;
                messageLabel.BringToFront();
                messageLabel.Update();

                // Update and DoEvents paint the message right away, so it is visible even if the
                // caller then keeps the UI thread busy.
                System.Windows.Forms.Application.DoEvents();
            }
        }

        internal class fm
        {
            internal string a;
            internal decimal tqq;
            internal decimal w;
            internal int tqr;
            internal decimal tqs;
            internal decimal x;
            internal int tqt;
            internal int tqu;
            internal int tqv;
            internal int c;
            internal int g;
            internal int F;

            public fm()
            {
                // Only F gets an explicit value here. The other fields keep their type defaults of
                // null, 0 or 0m.
                F = 0;
            }
        }

        /// <summary>
        /// Sequential layout with a Unicode CharSet marshals the fields in their declared order,
        /// with the strings as UTF-16 pointers. The declared order must match the native credential
        /// structure, so fields must not be reordered. Because this is a class, it is passed by
        /// reference when marshaled.
        /// </summary>
        [StructLayout(LayoutKind.Sequential, CharSet = CharSet.Unicode)]
        private class CREDENTIAL
        {
            public uint Flags;
            public CRED_TYPE Type;
            public string TargetName;
            public string Comment;
            public System.Runtime.InteropServices.ComTypes.FILETIME LastWritten;
            public uint CredentialBlobSize;
            public IntPtr CredentialBlob;
            public CRED_PERSIST Persist;
            public uint AttributeCount;
            public IntPtr Attributes;
            public string TargetAlias;
            public string UserName;
        }

        internal partial class Impl
        {
            /// <summary>
            /// ビジネスルールなしモード用関数(常にTrueを返す)
            /// </summary>
            /// <returns>常にTrueを返却</returns>
            internal static int υ()
            {
                // Returns 1 whatever the state.
                return 1;
            }
            /// <summary>
            /// ライセンスコードを取得
            /// </summary>
            /// <returns>ライセンスコード文字列</returns>
            internal static string υ(Version f)
            {
                // The value read from the registry is replaced in both branches below, so the
                // result depends only on the key returned by v() and on CreateLicenseIssueCode.
                string hashLicense = "";

                //レジストリからライセンスキーを取得
                string licenseKey = v();
                hashLicense = GetRegValue((string)kk.zac(), (string)kk.abow(), "");

                // The comparison is binary (false = not text compare), so only a null or
                // zero-length key counts as missing. In that case, or when code generation throws,
                // an empty string is both returned and written back to the same registry value,
                // which clears any earlier stored code.
                if ((licenseKey == null) || (Operators.CompareString(licenseKey, "", false) == 0))
                {
                    //ライセンスキーが無い場合は空白を設定
                    hashLicense = "";
                }
                else
                {
                    try
                    {
                        //ライセンスキーからハッシュ化したライセンスコードを取得
                        hashLicense = CreateLicenseIssueCode(licenseKey, f);
                    }
                    catch (Exception ex)
                    {
                        ProjectData.SetProjectError(ex);
                        hashLicense = "";
                        ProjectData.ClearProjectError();
                    }
                }

                //ライセンスコードをレジストリに設定
                SetRegValue((string)kk.zac(), (string)kk.abow(), hashLicense);

                return hashLicense;
            }
            /// <summary>
            /// 文字列の日付より年齢を算出
            /// </summary>
            /// <param name="f"></param>
            /// <returns></returns>
            internal static string[] CalcAgeAndMonth(string f)
            {
                // If f cannot be parsed, both elements stay empty strings, so callers get two
                // blanks rather than an exception.
                string[] strWordAgeMonth = { "", "" };

                // 年のみの数値の場合は補完
                int intBirthYear;

                // A bare number between 1 and 2999 is treated as a year and gets the kk.ylg()
                // suffix so that DateTime.TryParse can read it. Any other number is passed on
                // unchanged and usually fails to parse.
                if (Versioned.IsNumeric(f))
                {
                    intBirthYear = Conversions.ToInteger(f);
                    if ((intBirthYear > 0) & (intBirthYear < 3000))
                    {
                        f = f + (string)kk.ylg();
                    }
                }

                DateTime dateBirth;

                // TryParse uses the current culture. The parsed date goes to GetAgeAndMonth.
                if (DateTime.TryParse(f, out dateBirth))
                {
                    strWordAgeMonth = GetAgeAndMonth(dateBirth);
                }

                return strWordAgeMonth;
            }
            /// <summary>
            /// 日付から年齢、月齢の算出
            /// </summary>
            /// <param name="f"></param>
            /// <returns></returns>
            internal static string[] CalcAgeAndMonth(DateTime f)
            {
                // Completed years and leftover months are counted from the current local time.
                // Example: year difference 24, month difference 3 − 5 = −2, day difference 10 − 20
                // = −10. The negative day makes the month −3, and the negative month makes the age
                // 23 and the months 12 − 3 = 9. The result is {"23", "9"}.
                int intAge = (DateTime.Now.Year - f.Year);
                int intMonth = (DateTime.Now.Month - f.Month);
                int intDay = (DateTime.Now.Day - f.Day);

                if (intDay < 0)
                {
                    intMonth--;
                }
                // One month can only be borrowed once, so the months always end in the range 0–11
                // when the birth date is not in the future.
                if (intMonth < 0)
                {
                    intAge--;
                    intMonth = 12 + intMonth;
                }
                return new[]
                {
                    intAge.ToString(),
                    intMonth.ToString()
                };
            }
            /// <summary>
            /// 文字列から年齢、月齢の算出
            /// </summary>
            /// <param name="f"></param>
            /// <param name="i"></param>
            /// <returns></returns>
            internal static string[] CalcAgeAndMonth(string f, string i)
            {
                string[] strWordAgeMonth = { "", "" };

                // 年のみの場合は補完
                if (f.Length == 4)
                {
                    // Any four-character input is taken as a year only, whether or not it is
                    // numeric, and gets the same suffix as the single-string overload.
                    f = f + (string)kk.ylg();
                }

                DateTime dateBirth;
                DateTime dateTarget;

                // The non-short-circuit & makes both parses run. If either one fails, {"", ""} is
                // returned.
                if (DateTime.TryParse(f, out dateBirth) & DateTime.TryParse(i, out dateTarget))
                {
                    strWordAgeMonth = GetAgeAndMonth(dateBirth, dateTarget);
                }

                return strWordAgeMonth;
            }
            /// <summary>
            /// 2つの日付より年齢・月齢を算出
            /// </summary>
            /// <param name="f"></param>
            /// <param name="i"></param>
            /// <returns></returns>
            internal static string[] CalcAgeAndMonth(DateTime f, DateTime i)
            {
                // Same borrow rule as the one-argument DateTime overload, with the target date i
                // in place of the current time. Example: the same month and the target day 1 less
                // than the birth day gives months −1, which becomes age − 1 and 11 months.
                int intAge = (i.Year - f.Year);
                int intMonth = (i.Month - f.Month);
                int intDay = (i.Day - f.Day);

                if (intDay < 0)
                {
                    intMonth--;
                }
                if (intMonth < 0)
                {
                    intAge--;
                    intMonth = 12 + intMonth;
                }
                return new[]
                {
                    intAge.ToString(),
                    intMonth.ToString()
                };
            }
            /// <summary>
            /// TextBox・ComboBox・NumericUpDownのEnterイベント
            /// </summary>
            /// <param name="f"></param>
            /// <param name="i"></param>
            internal static void ChangeControlBackColor_Enter(object f, EventArgs i)
            {
                // The comparison against true is the same as a plain type test. Controls of other
                // types are left unchanged.
                System.Drawing.Color c = System.Drawing.Color.LemonChiffon;
                bool b = true;

                if (b == f is TextBox)
                {
                    TextBox tbBox1 = (TextBox)f;
                    tbBox1.BackColor = c;
                }
                else if (b == f is ComboBox)
                {
                    ComboBox cbBox1 = (ComboBox)f;
                    cbBox1.BackColor = c;
                }
                else if (b == f is NumericUpDown)
                {
                    NumericUpDown nudBox1 = (NumericUpDown)f;
                    nudBox1.BackColor = c;
                }
            }
            /// <summary>
            /// TextBox・ComboBox・NumericUpDownのLeaveイベント
            /// </summary>
            /// <param name="f"></param>
            /// <param name="i"></param>
            internal static void ChangeControlBackColor_Leave(object f, EventArgs i)
            {
                // Restores the normal window colour, undoing ChangeControlBackColor_Enter for the
                // same three control types.
                System.Drawing.Color c = System.Drawing.SystemColors.Window;
                bool b = true;

                if (b == f is TextBox)
                {
                    TextBox tbBox1 = (TextBox)f;
                    tbBox1.BackColor = c;
                }
                else if (b == f is ComboBox)
                {
                    ComboBox cbBox1 = (ComboBox)f;
                    cbBox1.BackColor = c;
                }
                else if (b == f is NumericUpDown)
                {
                    NumericUpDown nudBox1 = (NumericUpDown)f;
                    nudBox1.BackColor = c;
                }
            }

            /// <summary>
            /// コントロールの表示を暗くした画像で覆う
            /// </summary>
            /// <param name="f"></param>
            internal static void CoverWithDarkImage(Control f)
            {
                // The new cover replaces whatever pic_cover held before, and RemoveDarkCover
                // disposes only the latest one. It starts hidden and takes the control's size.
                pic_cover = new PictureBox();
                pic_cover.Visible = false;
                pic_cover.Size = new Size(f.Width, f.Height);

                // クリップボードの情報を一旦削除
                Clipboard.SetDataObject(new DataObject());

                // This bitmap receives the dimmed copy and becomes the cover image. The Graphics
                // drawing into it is disposed only when a clipboard image was found.
                Bitmap bmp = new Bitmap(pic_cover.Width, pic_cover.Height);
                Graphics gra = Graphics.FromImage(bmp);

                // The clipboard was emptied just above, so the bitmap check below shows whether
                // the sent keys produced an image.
                f.Focus();
                // The key sequence sent here makes the system place a bitmap on the clipboard. It is
                // resent once if no bitmap has appeared yet.
                SendKeys.SendWait((string)kk.abot());
                Application.DoEvents();
                if (!Clipboard.GetDataObject().GetDataPresent(DataFormats.Bitmap))
                {
                    SendKeys.SendWait((string)kk.abot());
                    Thread.Sleep(10);
                }

                // If no bitmap arrived, img is null. The cover is then added with no image and
                // stays hidden, so the control is not darkened.
                IDataObject data = Clipboard.GetDataObject();
                if (data != null)
                {
                    Image img = (Image)data.GetData(DataFormats.Bitmap);
                    if (img != null)
                    {
                        // The diagonal scales red, green and blue to 40% and alpha to 80%, with no
                        // offsets. Example: a pixel (200, 100, 50) at full alpha becomes (80, 40,
                        // 20) at alpha 204.
                        ColorMatrix matrix = new ColorMatrix();
                        matrix.Matrix00 = 0.4f;
                        matrix.Matrix11 = 0.4f;
                        matrix.Matrix22 = 0.4f;
                        matrix.Matrix33 = 0.8f;
                        matrix.Matrix44 = 1.0f;
                        ImageAttributes ia = new ImageAttributes();
                        ia.SetColorMatrix(matrix);

                        // コントロール表示座標
                        Point p = EtcFunction.GetClientLocation(f);

                        // 貼り付け元イメージ矩形
                        Rectangle src = new Rectangle(p.X, p.Y, f.Width, f.Height);

                        // 貼り付け先矩形
                        Rectangle dist = new Rectangle(0, 0, src.Width, src.Height);

                        // GetClientLocation gives the control's offset inside the captured image.
                        // Only that rectangle is copied to (0, 0) in the cover bitmap, so the
                        // cover shows a dimmed picture of the control itself.
                        gra.DrawImage(img, dist, src.X, src.Y, src.Width, src.Height, GraphicsUnit.Pixel, ia);

                        pic_cover.Image = bmp;
                        pic_cover.Visible = true;
                        // The clipboard is emptied again so the captured image does not stay
                        // there.
                        Clipboard.SetDataObject(new DataObject());
                        img.Dispose();
                        gra.Dispose();
                    }
                }

                // The overlay is added as a child of the control and brought to the front, so it
                // covers the control until RemoveDarkCover disposes it.
                f.Controls.Add(pic_cover);
                // BringToFront keeps the cover above the control's other children.
                pic_cover.BringToFront();
            }
            /// <summary>
            /// 重ねた画像を破棄する
            /// </summary>
            internal static void RemoveDarkCover()
            {
                // Disposing a child control also removes it from its parent's Controls, so the
                // cover leaves the control that CoverWithDarkImage added it to.
                if (pic_cover != null)
                {
                    // pic_cover is cleared after disposal, so repeated calls do nothing.
                    pic_cover.Dispose();
                    pic_cover = null;
                }
            }

            /// <summary>
            /// ラベルの幅に収まらない文字列を調整する
            /// </summary>
            /// <param name="f"></param>
            /// <param name="i"></param>
            /// <returns></returns>
            /// <remarks></remarks>
            internal static string GetAjustLengthString(string f, System.Windows.Forms.Label i)
            {
                // If the text fits, it is returned unchanged.
                string result = f;

                // GDI+for.NET
                System.Drawing.Graphics graTxt;
                System.Drawing.StringFormat fmt;

                // The Graphics comes from the label, so the measurement uses that label's device
                // context.
                graTxt = i.CreateGraphics();

                try
                {
                    // StringFormatに標準的な文字フォーマットを設定
                    fmt = new System.Drawing.StringFormat();

                    System.Drawing.Font f1 = i.Font;
                    SizeF sizDispLen;
                    // Measured with a layout width of 1000, so longer text wraps at that width
                    // before the comparison.
                    sizDispLen = graTxt.MeasureString(f, f1, 1000, fmt);
                    //サイズが大きい時（コントロール幅よりも大きい時）は文字列を調整する
                    if (sizDispLen.Width > i.Width)
                    {
                        // Trimming is handed to AjustLengthString with the label width, the same
                        // Graphics and the label's font.
                        result = AjustLengthString(f, i.Width, ref graTxt, f1);
                    }

                    graTxt.Dispose();
                }
                finally
                {
                    if (graTxt != null)
                        ((IDisposable)graTxt).Dispose();
                }

                return result;
            }
            /// <summary>
            ///  ラベルの幅に収まらない文字列を調整する
            /// </summary>
            /// <param name="f">
            /// </param>
            /// <param name="i">
            /// </param>
            /// <param name="k">
            /// </param>
            /// <param name="l">
            /// </param>
            /// <returns></returns>
            /// <remarks></remarks>
            internal static string GetAjustLengthString(string f, int i, ref Graphics k, Font l)
            {
                // StringFormatに標準的な文字フォーマットを設定
                StringFormat sf = new StringFormat();
                // Tries ever shorter prefixes followed by the kk.yhj() suffix and returns the
                // first whose measured width is below i. If none fits, or f has fewer than 2
                // characters, f comes back unchanged.
                string result = f;
                // Each pass drops t + 1 characters. Example: for a 10-character f, t = 1 keeps 8
                // characters plus the suffix, and t = 9 keeps none, which leaves only the suffix.
                for (int t = 1; t <= f.Length - 1; t++)
                {
                    //末尾の文字を削って省略記号を付ける
                    string strAjust = f.Substring(0, f.Length - 1 - t) + (string)kk.yhj();

                    // The Graphics passed by ref is only used for measuring and is not replaced or
                    // disposed.
                    var s = k.MeasureString(strAjust, l, 1000, sf);

                    // A strict less-than test, so a candidate exactly i wide is still rejected.
                    if (s.Width < i)
                    {
                        result = strAjust;
                        break;
                    }
                }

                return result;
            }
            /// <summary>
            /// 文字列の表示幅を取得する
            /// </summary>
            /// <param name="f"></param>
            /// <param name="i"></param>
            /// <returns></returns>
            internal static float GetTextWidth(string f, System.Drawing.Font i)
            {
                // The temporary Label exists only to supply a Graphics for measuring.
                Label lblTemp = new Label();

                // GDI+for.NET
                Graphics graTxt = lblTemp.CreateGraphics();
                StringFormat fmt;
                SizeF sizDispLen;

                try
                {
                    // StringFormatに標準的な文字フォーマットを設定
                    fmt = new StringFormat();

                    // A layout width of 1000 wraps longer text, so the width returned is that of
                    // the wrapped layout.
                    sizDispLen = graTxt.MeasureString(f, i, 1000, fmt);

                    graTxt.Dispose();
                }
                finally
                {
                    if (graTxt != null)
                        ((IDisposable)graTxt).Dispose();
                }

                float result = sizDispLen.Width;

                return result;
            }
            /// <summary>
            /// 文字列の表示幅を15倍した値で取得する
            /// </summary>
            /// <param name="f"></param>
            /// <param name="i"></param>
            /// <returns></returns>
            internal static float GetTextWidthTwips(string f, System.Drawing.Font i)
            {
                // Same measurement as GetTextWidth.
                Label lblTemp = new Label();

                // GDI+for.NET
                Graphics graTxt = lblTemp.CreateGraphics();
                StringFormat fmt;
                SizeF sizDispLen;

                try
                {
                    // StringFormatに標準的な文字フォーマットを設定
                    fmt = new StringFormat();

                    sizDispLen = graTxt.MeasureString(f, i, 1000, fmt);

                    graTxt.Dispose();
                }
                finally
                {
                    if (graTxt != null)
                        ((IDisposable)graTxt).Dispose();
                }

                // Multiplying by 15 converts pixels to twips at 96 DPI (1440 twips per inch ÷ 96).
                // Example: 40 pixels become 600.
                float result = sizDispLen.Width * 15;

                return result;
            }
            /// <summary>
            /// 左から指定したバイト数の文字列を取得する
            /// </summary>
            /// <param name="f"></param>
            /// <param name="i"></param>
            /// <returns></returns>
            internal static string LeftB(string f, int i)
            {
                // The byte position passed to MidB is 1-based, so this takes the first i bytes.
                string result = MidB(f, 1, i);

                return result;
            }
            /// <summary>
            /// 指定したバイト位置以降の文字列を取得する
            /// </summary>
            /// <param name="f"></param>
            /// <param name="i"></param>
            /// <returns></returns>
            internal static string SubstringB(string f, int i)
            {
                Encoding enc = Encoding.GetEncoding((string)kk.zcx());
                byte[] fileNameByteArray = enc.GetBytes(f);
                // i is a 1-based byte position. Example: with 10 bytes and i = 3, bytes from index
                // 2 are decoded, 8 in all. i must be between 1 and the byte length + 1, or
                // GetString throws.
                string result = enc.GetString(fileNameByteArray, i - 1, fileNameByteArray.Length - i + 1);

                return result;
            }
            /// <summary>
            /// 指定したバイト位置から指定したバイト数の文字列を取得する
            /// </summary>
            /// <param name="f"></param>
            /// <param name="i"></param>
            /// <param name="k"></param>
            /// <returns></returns>
            internal static string SubstringB(string f, int i, int k)
            {
                Encoding enc = Encoding.GetEncoding((string)kk.zcx());
                byte[] fileNameByteArray = enc.GetBytes(f);
                // Decodes k bytes starting at 1-based byte position i. The range must lie inside
                // the byte array, or GetString throws.
                string result = enc.GetString(fileNameByteArray, i - 1, k);

                return result;
            }
            /// <summary>
            /// 右から指定した長さの文字列を文字列バイト数で取得する
            /// </summary>
            /// <param name="f"></param>
            /// <param name="i"></param>
            /// <returns></returns>
            internal static string RightB(string f, int i)
            {

                Encoding enc = Encoding.GetEncoding((string)kk.zcx());
                byte[] fileNameByteArray = enc.GetBytes(f);
                // Decodes the last i bytes. Example: with 10 bytes and i = 4, bytes 6–9 are
                // decoded. An i larger than the byte length makes GetString throw.
                string result = enc.GetString(fileNameByteArray, fileNameByteArray.Length - i, i);

                return result;
            }
            /// <summary>
            /// 指定したバイト位置までの文字数を返す
            /// </summary>
            /// <param name="f"></param>
            /// <param name="i"></param>
            /// <returns></returns>
            internal static int GetStrPosFromByteAry(byte[] f, int i)
            {
                // i is a 1-based byte count and must be between 1 and f.Length, because f[i − 1]
                // is read.
                bool isZenkaku;

                //途中で全角分割された文字がないかチェック
                isZenkaku = IsSplitZenkaku(f[i - 1]);

                //全角分割されていた場合は、単文字のﾊﾞｲﾄ数分指定文字を戻す
                if (isZenkaku == true)
                {
                    // If the last byte kept would cut a two-byte character, the count is reduced
                    // by one so that the partial character is not decoded.
                    i -= 1;
                }

                //文字位置までの文字列を結合
                List<byte> strTemp = new List<byte>();

                // Copies bytes 0 to i − 1. Example: i = 5, reduced to 4 above, copies 4 bytes. The
                // decoded string's length is returned as the number of characters before that byte
                // position.
                for (int j = 0; j <= (i - 1); j++)
                    strTemp.Add(f[j]);

                //文字位置までの文字数を返す
                int result = Encoding.GetEncoding((string)kk.zcx()).GetString(strTemp.ToArray()).Length;


                return result;
            }
            /// <summary>
            /// Shift-JISコードで1byte目に指定された文字が全角文字1Byte目かどうか
            /// </summary>
            /// <param name="f"></param>
            /// <returns></returns>
            /// <remarks></remarks>
            internal static bool IsSjisLeadByte(byte f)
            {
                bool result;

                // Returns true for byte values 129–159 and 225–251. Both bounds of the first range
                // are inclusive and both bounds of the second are exclusive. Any other value,
                // including 224 and 252, gives false.
                if ((Strings.Chr(f) >= Strings.Chr(129) & Strings.Chr(f) <= Strings.Chr(159)) | (Strings.Chr(f) > Strings.Chr(224) & Strings.Chr(f) < Strings.Chr(252)))

                {
                    result = true;
                }
                else
                {
                    result = false;
                }

                return result;
            }
            /// <summary>
            /// 文字列の長さをバイト数で返す
            /// </summary>
            /// <param name="f"></param>
            /// <returns></returns>
            internal static int GetByteSizeFromString(string f)
            {

                // Uses the same encoding as the other byte helpers here, so the result matches
                // their byte positions.
                Encoding enc = Encoding.GetEncoding((string)kk.zcx());
                byte[] fileNameByteArray = enc.GetBytes(f);

                int result = fileNameByteArray.Length;

                return result;
            }
            /// <summary>
            /// 左から指定した長さの文字列バイト数で文字列を取得する
            /// </summary>
            /// <param name="f"></param>
            /// <param name="i"></param>
            /// <returns></returns>
            internal static string LeftBKeepChars(string f, int i)
            {
                Encoding enc = Encoding.GetEncoding((string)kk.zcx());

                byte[] fileNameByteArray = enc.GetBytes(f);

                string result;
                // When the whole string already fits in i bytes it is returned as is, so i is
                // never used as an index in that case.
                if (fileNameByteArray.Length <= i)
                {
                    result = f;
                }
                else
                {
                    // Otherwise i is at least 1 and less than the byte length, so the byte at
                    // index i − 1 exists.
                    bool isZenkaku = IsSplitZenkaku(fileNameByteArray[i - 1]);

                    //全角分割されていた場合は、単文字のﾊﾞｲﾄ数分指定文字を戻す
                    if (isZenkaku == true)
                    {
                        // Dropping the byte of a cut two-byte character means the result never
                        // ends in half a character and may be one byte shorter than i.
                        i -= 1;
                    }

                    //文字位置までの文字列を結合
                    List<byte> strTemp = new List<byte>();

                    // Takes the first i bytes, after any reduction, and decodes them.
                    for (int Index = 0; Index <= (i - 1); Index++)
                        strTemp.Add(fileNameByteArray[Index]);

                    result = enc.GetString(strTemp.ToArray());
                }

                return result;
            }
            /// <summary>
            /// Textboxの入力バイト数チェック（MaxLengthを超える入力を取り消す）
            /// </summary>
            /// <param name="f"></param>
            /// <param name="i"></param>
            internal static void ByteLength_KeyPress(object f, KeyPressEventArgs i)
            {
                // The byte count of the current text plus the typed character is compared with
                // MaxLength, and the key is rejected when the total is over it. Selected text that
                // the key would replace is not subtracted. Example: with MaxLength 10, 9 bytes
                // present and a 2-byte character typed, 11 > 10, so the key is dropped. Backspace
                // (8) always passes.
                TextBox t = (TextBox)f;

                //バックスペースは文字長関係なく削除可能
                if (i.KeyChar != 8)
                {
                    //入力済文字列＋入力しようとしている文字がMaxLengthを超えた場合
                    if (Encoding.GetEncoding((string)kk.zcx()).GetByteCount(t.Text) + Encoding.GetEncoding((string)kk.zcx()).GetByteCount(i.KeyChar.ToString()) > t.MaxLength)
                    {
                        //イベントをキャンセル
                        i.Handled = true;
                    }
                }
            }
            /// <summary>
            /// クリップボード経由の文字列貼付を考慮した文字数カウント処理
            /// </summary>
            /// <param name="f"></param>
            /// <param name="i"></param>
            internal static void TextBoxPasteLengthCheck(object f, System.EventArgs i)
            {
                // The kk.ydw() substrings in the text are replaced with kk.yry() before the byte
                // length is counted.
                System.Windows.Forms.TextBox t = (System.Windows.Forms.TextBox)f;

                //入力文字列
                string strTop = t.Text.Replace((string)kk.ydw(), (string)kk.yry());

                //入力文字列＋貼付を試みようとしている文字列がMaxLengthを超えた場合
                if (Encoding.GetEncoding((string)kk.zcx()).GetByteCount(strTop) - Encoding.GetEncoding((string)kk.zcx()).GetByteCount(t.SelectedText) > t.MaxLength)
                {
                    //MaxLengthまでの文字列に切る
                    strTop = GetLeftBString(strTop, t.MaxLength);
                }

                // The TextChanged handler is detached while Text is replaced, so the assignment
                // does not run TextBoxTextChangedCheck again. It is attached again afterwards, so
                // the box ends up with one such subscription when it had one before.
                t.TextChanged -= TextBoxTextChangedCheck;

                // The caret is clamped to the new length, because truncating the text can leave it
                // beyond the end.
                int cp = t.SelectionStart;
                if (cp > strTop.Length) { cp = strTop.Length; }

                // Reassigns the text even when nothing was cut, so the kk.ydw() replacement always
                // takes effect.
                t.Text = strTop;
                t.SelectionStart = cp;

                t.TextChanged += TextBoxTextChangedCheck;
            }
            /// <summary>
            /// クリップボード経由の文字列貼付を考慮した文字数カウント処理
            /// </summary>
            /// <param name="f"></param>
            /// <param name="i"></param>
            internal static void ComboBoxPasteLengthCheck(object f, System.EventArgs i)
            {
                // Same steps as TextBoxPasteLengthCheck for a ComboBox, with
                // ComboBoxTextChangedCheck detached while Text is replaced.
                System.Windows.Forms.ComboBox t = (System.Windows.Forms.ComboBox)f;

                //入力文字列
                string strTop = t.Text.Replace((string)kk.ydw(), (string)kk.yry());

                //入力文字列＋貼付を試みようとしている文字列がMaxLengthを超えた場合
                if (Encoding.GetEncoding((string)kk.zcx()).GetByteCount(strTop) - Encoding.GetEncoding((string)kk.zcx()).GetByteCount(t.SelectedText) > t.MaxLength)
                {
                    //MaxLengthまでの文字列に切る
                    strTop = GetLeftBString(strTop, t.MaxLength);
                }

                // The handler is detached and attached again for the same reason as in
                // TextBoxPasteLengthCheck.
                t.TextChanged -= ComboBoxTextChangedCheck;

                int cp = t.SelectionStart;
                if (cp > strTop.Length) { cp = strTop.Length; }

                t.Text = strTop;
                t.SelectionStart = cp;

                t.TextChanged += ComboBoxTextChangedCheck;
            }
            /// <summary>
            /// Textboxの文字列入力チェック(半角数字のみ・小数不可)
            /// </summary>
            /// <param name="f"></param>
            /// <param name="i"></param>
            internal static void NumberOnly_KeyPress(object f, KeyPressEventArgs i)
            {
                //半角数字なら入力可能
                if (!(i.KeyChar >= '0' & i.KeyChar <= '9'))
                {
                    //バックスペースなら入力可能
                    if (i.KeyChar != 8)
                    {
                        //それ以外はキャンセル
                        i.Handled = true;
                    }
                }
            }
            /// <summary>
            /// Textboxの文字列入力チェック(数字・小数可)
            /// </summary>
            /// <param name="f"></param>
            /// <param name="i"></param>
            internal static void Decimal_KeyPress(object f, KeyPressEventArgs i)
            {
                //半角数字なら入力可能
                if (!(i.KeyChar >= '0' & i.KeyChar <= '9'))
                {
                    //.なら入力可能
                    if (i.KeyChar != '.')
                    {
                        //バックスペースなら入力可能
                        if (i.KeyChar != 8)
                        {
                            //それ以外はキャンセル
                            i.Handled = true;
                        }
                    }
                }
            }
            /// <summary>
            /// Textboxの文字列入力チェック(数字・カンマ可)
            /// </summary>
            /// <param name="f"></param>
            /// <param name="i"></param>
            internal static void NumberAndComma_KeyPress(object f, KeyPressEventArgs i)
            {
                //半角数字なら入力可能
                if (!(i.KeyChar >= '0' & i.KeyChar <= '9'))
                {
                    //バックスペースなら入力可能
                    if (i.KeyChar != 8)
                    {
                        // Only ASCII digits, backspace (8) and comma get through. Any other key,
                        // including full-width digits, is discarded.
                        if (i.KeyChar != ',')
                        {
                            //それ以外はキャンセル
                            i.Handled = true;
                        }
                    }
                }
            }
            /// <summary>
            /// 誕生月のテキストボックスの入力チェック(半角数字・スラッシュのみ)
            /// </summary>
            /// <param name="f"></param>
            /// <param name="i"></param>
            internal static void BirthMonth_KeyPress(object f, KeyPressEventArgs i)
            {
                // Allows ASCII digits, '/' and backspace.
                if (!(i.KeyChar >= '0' & i.KeyChar <= '9'))
                {
                    if (!(i.KeyChar == '/'))
                    {
                        if (!(i.KeyChar == 8))
                        {
                            //それ以外はキャンセル
                            i.Handled = true;
                        }
                    }
                }
                // Enter ('\r') is also swallowed, so it cannot trigger a default button or a beep
                // from this box.
                if ((i.KeyChar == '\r'))
                {
                    i.Handled = true;
                }
            }
            /// <summary>
            /// カウンターコードの入力チェック(半角数字・ハイフンのみ)
            /// </summary>
            /// <param name="f"></param>
            /// <param name="i"></param>
            internal static void CounterCode_KeyPress(object f, KeyPressEventArgs i)
            {
                // Allows only ASCII digits, '-' and backspace. Other characters are discarded.
                if (!(i.KeyChar >= '0' & i.KeyChar <= '9'))
                {
                    if (!(i.KeyChar == '-'))
                    {
                        if (!(i.KeyChar == 8))
                        {
                            //それ以外はキャンセル
                            i.Handled = true;
                        }
                    }
                }
            }
            /// <summary>
            /// メールアドレスの入力チェック
            /// </summary>
            /// <param name="f"></param>
            /// <param name="i"></param>
            internal static void MailAddress_KeyPress(object f, KeyPressEventArgs i)
            {
                // Accepts ASCII digits, ASCII letters of either case, backspace and '.'. Every
                // other character is discarded.
                if (!(i.KeyChar >= '0' & i.KeyChar <= '9'))
                {
                    if (!(i.KeyChar >= 'a' & i.KeyChar <= 'z'))
                    {
                        if (!(i.KeyChar >= 'A' & i.KeyChar <= 'Z'))
                        {
                            if (!(i.KeyChar == 8 | i.KeyChar == '.'))
                            {
                                i.Handled = true;
                            }
                        }
                    }
                }
            }
            /// <summary>
            /// PC名の入力チェック
            /// </summary>
            /// <param name="f"></param>
            /// <param name="i"></param>
            internal static void PcName_KeyPress(object f, KeyPressEventArgs i)
            {
                // Accepts ASCII digits, ASCII letters, '-' and backspace. Every other character is
                // discarded.
                if (!(i.KeyChar >= '0' & i.KeyChar <= '9'))
                {
                    if (!(i.KeyChar >= 'a' & i.KeyChar <= 'z'))
                    {
                        if (!(i.KeyChar >= 'A' & i.KeyChar <= 'Z'))
                        {
                            if (!(i.KeyChar == '-' | i.KeyChar == 8))
                            {
                                i.Handled = true;
                            }
                        }
                    }
                }
            }
            /// <summary>
            /// 商品コードの入力チェック（英字は大文字に変換）
            /// </summary>
            /// <param name="f"></param>
            /// <param name="i"></param>
            internal static void ItemCode_KeyPress(object f, KeyPressEventArgs i)
            {
                // Enter is swallowed first, so it never reaches the character test.
                if (i.KeyChar == '\r')
                {
                    i.Handled = true;
                }
                else if (!(i.KeyChar >= '0' & i.KeyChar <= '9') & !(i.KeyChar >= 'a' & i.KeyChar <= 'z') & !(i.KeyChar >= 'A' & i.KeyChar <= 'Z') & !(i.KeyChar == '-' | i.KeyChar == 8))
                {
                    i.Handled = true;
                }
                else
                {
                    // Accepted keys are upper-cased in place, so 'a' is inserted as 'A'. Digits,
                    // '-' and backspace are unchanged by ToUpper.
                    i.KeyChar = char.ToUpper(i.KeyChar);
                }
            }
            /// <summary>
            /// 数字と%以外の入力をキャンセルする（同梱区分設定）
            /// </summary>
            /// <param name="f"></param>
            /// <param name="i"></param>
            internal static void NumberAndPercent_KeyPress(object f, KeyPressEventArgs i)
            {

                if (!(i.KeyChar >= '0' & i.KeyChar <= '9'))
                {
                    if (!(i.KeyChar == 8 | i.KeyChar == '%'))
                    {
                        i.Handled = true;
                    }
                }

            }
            /// <summary>
            /// Enterキー押下時のイベントハンドラ
            /// </summary>
            /// <param name="f"></param>
            /// <param name="i"></param>
            internal static void EnterKey_KeyDown(object f, KeyEventArgs i)
            {
                Control c = (Control)f;
                // Only the Return key is handled. Other keys pass through.
                if (i.KeyCode == Keys.Return)
                {
                    i.Handled = true;
                    // SuppressKeyPress also stops the matching KeyPress event, so no '\r' reaches
                    // the control.
                    i.SuppressKeyPress = true;
                    // The Return is replaced by the kk.abos() key sequence. Send queues it instead
                    // of waiting for it.
                    SendKeys.Send((string)kk.abos());
                }
            }
            /// <summary>
            /// Enterキー入力制御
            /// </summary>
            /// <param name="f"></param>
            /// <param name="i"></param>
            internal static void EnterKey_KeyPress(object f, KeyPressEventArgs i)
            {
                Control c = (Control)f; // 引数のコントロール入力情報

                if (i.KeyChar == '\r')
                {
                    i.Handled = true;
                    // Same replacement as EnterKey_KeyDown, done at the KeyPress stage, where only
                    // the character can be marked as handled.
                    SendKeys.Send((string)kk.abos());
                }
            }

            /// <summary>
            /// TextBox.Multiline = True の場合
            /// エンターキーの処理を無効とする。
            /// </summary>
            /// <param name="f"></param>
            /// <param name="i"></param>
            internal static void MultilineEnter_KeyPress(object f, KeyPressEventArgs i)
            {
                // Swallows Enter, so a multiline TextBox does not get a new line from it.
                if (i.KeyChar == '\r')
                {
                    i.Handled = true;
                }
            }
            /// <summary>
            /// Ctrl+RightおよびCtrl+Left防止
            /// </summary>
            /// <param name="f"></param>
            /// <param name="i"></param>
            internal static void CtrlLeftRight_KeyDown(object f, KeyEventArgs i)
            {
                // In the condition below, | binds tighter than &&, so it means Control && (Right
                // or Left). The keys are blocked only while this control has focus and Ctrl is
                // held.
                Control c = (Control)f;
                //Ctrl+←の防止
                if ((c.Focused) && (i.Control && i.KeyCode == Keys.Right | i.KeyCode == Keys.Left))
                {
                    i.Handled = true;
                }
            }
            /// <summary>
            /// Ctrl + キーとTabキーをすべて無効とする
            /// </summary>
            /// <param name="f"></param>
            /// <param name="i"></param>
            internal static void CtrlAndTab_KeyDown(object f, KeyEventArgs i)
            {

              // Any key with Ctrl held, and Tab with or without modifiers, is marked as handled.
              if ((i.Control) || (i.KeyCode == Keys.Tab)) {
              i.Handled = true;
              }
            }
            /// <summary>
            /// TextBoxの文字列入力チェック(区切り付きカウンターコード)
            /// </summary>
            /// <param name="f"></param>
            /// <param name="i"></param>
            internal static void SeparatedCounterCode_KeyPress(object f, KeyPressEventArgs i)
            {
                // Keeps the text as intDigit digits, then the kk.yif() separator, then further
                // digits. The digit count comes from ClinicSettings.GetCustNoDigit. The examples
                // below use intDigit = 4 and '-' as the separator.
                TextBox t = (TextBox)f; //編集中のテキストボックス

                // Characters other than digits, backspace and '-' are dropped before any layout
                // work.
                if (!(i.KeyChar >= '0' & i.KeyChar <= '9'))
                {
                    //バックスペースと-のみ入力可能
                    if (!(i.KeyChar == 8 | i.KeyChar == '-'))
                    {
                        //それ以外はキャンセル
                        i.Handled = true;
                        return;
                    }
                }

                //カウンターコードの桁数
                int intDigit = ClinicSettings.GetCustNoDigit(); //カウンターコードの最大桁数

                // Backspace is taken over only when the character left of the caret is '-'. In
                // every other case the control deletes normally.
                if (i.KeyChar == 8) //Backspaceキーが押下された場合
                {
                    //キャレット位置が 0 以上ならば実行
                    if (t.SelectionStart != 0)
                    {
                        //キャレットの一つ左隣の文字が-の場合はそれを削除
                        if ((t.Text[t.SelectionStart - 1]).Equals('-'))
                        {
                            // With the caret just after the separator at position intDigit, the
                            // separator and the last digit before it are removed. Example: "1234-"
                            // with the caret at 5 becomes "123" with the caret at 3.
                            if (t.SelectionStart == intDigit + 1)
                            {
                                i.Handled = true;
                                t.Text = t.Text.Substring(0, intDigit - 1);
                                t.SelectionStart = intDigit - 1;
                                t.Update();
                            }
                            else
                            {
                                // Elsewhere, everything from the '-' onward is cut, including any
                                // text after the caret, and the caret moves to the end.
                                i.Handled = true;
                                t.Text = t.Text.Substring(0, t.SelectionStart - 1);
                                t.SelectionStart = t.TextLength;
                                t.Update();    //キャレットが末尾に表示され、
                            }
                        }
                    }
                }
                else if (i.KeyChar == '-') //ハイフン（-）が押下された場合
                {
                    // A typed '-' is never inserted directly. If the text is at most intDigit
                    // characters and an integer, it is reformatted with the format built from
                    // kk.aboq(), intDigit and kk.abor(), and the separator is appended. Otherwise
                    // the key does nothing.
                    i.Handled = true;
                    int outvalue_cust_code;
                    //桁数以内の数値であれば書式を整える
                    if (t.TextLength <= intDigit && int.TryParse(t.Text, out outvalue_cust_code))
                    {
                        t.Text = string.Format((string)kk.aboq() + Conversions.ToString(intDigit) + (string)kk.abor(), outvalue_cust_code) + (string)kk.yif();
                        t.SelectionStart = t.TextLength;
                    }
                }
                else if (Operators.CompareString(t.SelectedText, t.Text, false) == 0)
                {
                    // When the whole text is selected, the key falls through to the control, which
                    // replaces the selection with the typed character.
                    return;
                }
                else
                {
                    //桁数＞キャレット位置であれば文字を挿入
                    if (t.SelectionStart < intDigit)
                    {
                        // One digit short of a full prefix and no separator yet: the new digit
                        // completes the prefix and the separator is added. Example: "123" with the
                        // caret at 3 and '4' typed gives "1234-". If a separator already exists,
                        // the key falls through to normal insertion.
                        if (t.TextLength == (intDigit - 1))
                        {
                            if (t.SelectionStart == (intDigit - 1))
                            {
                                if (!t.Text.Contains((string)kk.yif()))
                                {
                                    i.Handled = true;
                                    t.AppendText(i.KeyChar.ToString() + (string)kk.yif());
                                }
                            }
                            else
                            {
                                // The same case with the caret inside the text: the digit is
                                // inserted at the caret, the separator is appended and the caret
                                // moves to the end.
                                if (!t.Text.Contains((string)kk.yif()))
                                {
                                    i.Handled = true;

                                    t.Text = t.Text.Insert(t.SelectionStart, i.KeyChar.ToString());
                                    t.AppendText((string)kk.yif());
                                    t.SelectionStart = t.TextLength;
                                }
                            }
                        }
                        else if (t.TextLength >= (intDigit + 1))
                        {
                            // When the text already holds a separator and more, the digit is
                            // inserted, all separators are stripped and the text is rebuilt with
                            // the separator after intDigit characters. Example: "1234-56" with the
                            // caret at 1 and '9' typed gives "1923-456", caret 2.
                            i.Handled = true;
                            int sel = t.SelectionStart;
                            var str = t.Text.Insert(t.SelectionStart, i.KeyChar.ToString()).Replace((string)kk.yif(), "");

                            // The rebuild happens only while the stripped length is below
                            // MaxLength. Because Handled is already set, a key that would exceed
                            // it is dropped.
                            if (str.Length < t.MaxLength)
                            {
                                t.Text = str.Substring(0, intDigit) + (string)kk.yif() + str.Substring(intDigit);

                                // Typing at position intDigit − 1 pushes the caret past the new
                                // digit and the moved separator, hence + 2.
                                if (sel == (intDigit - 1))
                                {
                                    t.SelectionStart = sel + 2;
                                }
                                else
                                {
                                    t.SelectionStart = sel + 1;
                                }

                            }
                        }
                        else if (t.TextLength == intDigit)
                        {
                            // When the prefix is exactly full and has no separator, inserting a
                            // digit makes it spill over, so the separator is placed after intDigit
                            // characters. Example: "1234" with the caret at 1 and '9' typed gives
                            // "1923-4". Shorter texts fall through to normal insertion.
                            i.Handled = true;
                            int sel = t.SelectionStart;
                            var str = t.Text.Insert(t.SelectionStart, i.KeyChar.ToString()).Replace((string)kk.yif(), "");
                            if (str.Length < t.MaxLength)
                            {
                                t.Text = str.Substring(0, intDigit) + (string)kk.yif() + str.Substring(intDigit);
                                t.SelectionStart = sel + 1;
                            }
                        }
                    }
                    else if (t.SelectionStart == intDigit)
                    {
                        // With the caret right at position intDigit, the typed digit goes after
                        // the separator. Example: "1234" with the caret at 4 and '5' typed gives
                        // "1234-5", caret 6. A caret beyond intDigit gets normal insertion.
                        i.Handled = true;
                        int sel = t.SelectionStart;
                        var str = t.Text.Insert(t.SelectionStart, i.KeyChar.ToString()).Replace((string)kk.yif(), "");
                        if (str.Length < t.MaxLength)
                        {
                            t.Text = str.Substring(0, intDigit) + (string)kk.yif() + str.Substring(intDigit);
                            t.SelectionStart = sel + 2;
                        }
                    }
                }
            }

            /// <summary>
            /// 数値データ変換２（検索条件指定用）
            /// </summary>
            /// <param name="f"></param>
            /// <returns></returns>
            internal static int ParseCustCode(string f)
            {
                // A null input gives 0 instead of throwing.
                if (f == null)
                {
                    return 0;
                }

                // お客様コードから区切り文字を除去
                f = f.Replace((string)kk.xpx(), "");
                // The three separator strings are removed before parsing, so a formatted code
                // parses the same as its bare digits.
                f = f.Replace((string)kk.abop(), "");
                f = f.Replace((string)kk.zae(), "");

                int i = 0;
                // A failed parse leaves i at 0, so non-numeric or out-of-range input also gives 0.
                int.TryParse(f, out i);

                return i;
            }
            /// <summary>
            /// テキスト ボックスにフォーカスが来たらコンマを消し数値のみを表示する処理
            /// </summary>
            /// <param name="f"></param>
            /// <param name="i"></param>
            internal static void AmountTextBox_Enter(object f, System.EventArgs i)
            {
                // text_amount_on_enter is one static field for all amount boxes, so it relies on
                // each Enter being followed by the Leave of the same box.
                TextBox t = (TextBox)f;
                // The displayed text is saved, so AmountTextBox_Leave can restore it when the edited value is not
                // numeric.
                text_amount_on_enter = t.Text;
                // The formatted amount is replaced by its plain numeric value from
                // CastNumericFromCurrencyStr and selected, so typing overwrites it.
                t.Text = Conversions.ToString(CastNumericFromCurrencyStr(t.Text));
                t.SelectAll();
            }
            /// <summary>
            /// テキストボックスから脱出する際に、数値を金額フォーマットに変換して表示する処理
            /// </summary>
            /// <param name="f"></param>
            /// <param name="i"></param>
            internal static void AmountTextBox_Leave(object f, System.EventArgs i)
            {
                TextBox t = (TextBox)f;

                // An empty box is shown as zero in the kk.yie() format instead of staying blank.
                if (t.Text.Equals(""))
                {
                    int zero = 0;
                    t.Text = zero.ToString((string)kk.yie());
                    return;
                }

                // A numeric entry is converted to decimal and shown in the kk.yie() amount format.
                if (Versioned.IsNumeric(t.Text))
                {
                    t.Text = Conversions.ToDecimal(t.Text).ToString((string)kk.yie());
                    return;
                }

                // Any other entry triggers a warning built from the entered text, and the text
                // saved on Enter is put back.
                MessageBox.Show(t.Text + (string)kk.aboo(), (string)kk.zct(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                t.Text = text_amount_on_enter;
            }
            /// <summary>
            /// フォーカス時にテキストを全選択させて入力を簡単にする
            /// </summary>
            /// <param name="f"></param>
            /// <param name="i"></param>
            internal static void SelectAllOnMouse(object f, System.Windows.Forms.MouseEventArgs i)
            {
                // Selects everything on the mouse event this handler is attached to, so a click
                // does not leave just a caret.
                System.Windows.Forms.TextBox t = (System.Windows.Forms.TextBox)f;
                t.SelectAll();
            }

            /// <summary>
            /// 保持している通知書印刷画面の参照を取得する
            /// </summary>
            /// <returns>
            /// 通知書印刷画面の参照
            /// </returns>
            internal static EvviZo.FormNotice GetNoticePrintForm()
            {
                // Returns whatever SetNoticePrintForm last stored, or null if it was never set.
                EvviZo.FormNotice FormNotice = frm_notice_print;
                return FormNotice;
            }
            /// <summary>
            /// 通知書印刷画面の参照を設定する
            /// </summary>
            internal static void SetNoticePrintForm(EvviZo.FormNotice f)
            {
                // Replaces the stored reference. The form previously referenced is neither closed
                // nor disposed here.
                frm_notice_print = f;
            }
            /// <summary>
            /// 通知書印刷画面を表示する
            /// </summary>
            internal static void ShowNoticePrintForm(string f)
            {
                // 通知書印刷画面のインスタンスを削除する
                EraseNotice();

                // EraseNotice runs first, then a new notice form is built from f and kept in
                // frm_notice.
                frm_notice = new EvviZo.FormNotice(f);

                // Show is modeless, so this method returns at once and the form stays open.
                frm_notice.Show();

                // Focus goes back to the main MDI parent after the notice window opens.
                global::EvviZo.My.MyProject.Forms.MDIParentStart.Activate();
            }
        }
    }
}
