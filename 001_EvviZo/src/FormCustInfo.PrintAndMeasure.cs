/*
 * Reads one row of print settings from the database and uses it to lay out a C1Report loaded from
 * a definition file, then shows the report in a FormPrint dialog. xG runs the whole path: it
 * queries the settings and checks that the definition file exists. It then hides each field of the
 * Detail section, or sets its font, text, position, size, colour or picture from the row and from
 * the form's _customer and _selectedPet fields. Positions and sizes stored in the row are
 * millimetres that MmToTwip turns into twips, while text sizes come from GDI+ pixel measurements
 * that GetTextHeight and GetTextWidth scale by 15. A row value also picks the landscape or
 * portrait print form.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System.Data;
using System.Data.SqlClient;
using System.Drawing;
using System.IO;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace EvviZo
{
    public partial class FormCustInfo : Form
    {
        // 出力処理
        private void xG()
        {
            // Filled only inside the branch that shows the matching field and read only there.
            string strHospComment2;
            string strClinicName2;

            DataTable srcDataTable = new DataTable();
            // The query text is three pieces joined in order, with w.ac.wW in the middle; the
            // adapter opens and closes the connection itself during Fill, and the using block
            // disposes the adapter.
            using (SqlDataAdapter dAdapter = new SqlDataAdapter((string)g.kk.ypv() + w.ac.wW + (string)g.kk.yqa(), w.ac.ConnectionString2))
            {
                dAdapter.Fill(srcDataTable);
            }

            // 該当データがない場合
            if (srcDataTable.Rows.Count == 0)
            {
                // With no settings row, only this message is shown: everything else sits in the
                // else branch, so no report is built and no print form opens.
                MessageBox.Show((string)g.kk.alka(), (string)g.kk.aaca(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
            }
            else
            {
                DataRow srcDataRow;
                C1.C1Report.C1Report report;
                string strConfigPath;

                // Only the first row is read; any further rows from the query are ignored.
                srcDataRow = srcDataTable.Rows[0];

                report = new C1.C1Report.C1Report();

                // The definition file is resolved against the resource directory, so the report
                // can only be built if that file exists there.
                strConfigPath = Path.GetFullPath(w.ac.PATH_RESOURCE_DIR + (string)g.kk.alkb());
                if (!File.Exists(strConfigPath))
                {
                    string msg;

                    msg = (string)g.kk.aemc() + strConfigPath + (string)g.kk.aemd();
                    MessageBox.Show(msg, (string)g.kk.aeme(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);

                    // 強制終了
                    this.Close();
                    // Close does not stop this method, so the return is needed to keep Load from
                    // running against a missing file.
                    return;
                }

                // 帳票定義
                report.ReportError += new C1.C1Report.ReportEventHandler(this.a);

                // 帳票定義のロード

                report.Load(strConfigPath, (string)g.kk.alkc());

                // The field names used below must exist in the Detail section of the loaded
                // definition, because each block sets that field's properties by name.
                C1.C1Report.Section sect;

                sect = report.Sections.Detail;


                // ///////////////////////////
                // 病院名表示
                // ///////////////////////////
                Font objFont;
                // Each text block follows one pattern: when its flag is true, the field is shown
                // and takes its font, text, position, size and colour from the row; when it is
                // false, the field is only hidden. All blocks share the font family column read
                // through alkf and differ only in size.
                if ((bool)Conversions.ToBoolean(srcDataRow[(string)g.kk.alkd()]))
                {
                    // セクションを取得
                    sect.Fields[(string)g.kk.alke()].Visible = true;

                    // 文字設定を行う
                    objFont = new Font((string)Conversions.ToString(srcDataRow[(string)g.kk.alkf()]), (float)Conversions.ToSingle(srcDataRow[(string)g.kk.alkg()]));
                    sect.Fields[(string)g.kk.alke()].Font = (C1.C1Report.Util.FontHolder)objFont;
                    // The flag read through alkh chooses the text source: _selectedPet.aao when
                    // true, otherwise _customer.mf.
                    strClinicName2 = "";

                    // 文字設定
                    if ((bool)Conversions.ToBoolean(srcDataRow[(string)g.kk.alkh()]))
                    {

                        strClinicName2 = _selectedPet.aao;
                    }
                    else
                    {
                        strClinicName2 = _customer.mf;
                    }

                    sect.Fields[(string)g.kk.alke()].Value = strClinicName2;

                    // 表示位置を設定
                    sect.Fields[(string)g.kk.alke()].Left = MmToTwip(RuntimeHelpers.GetObjectValue(srcDataRow[(string)g.kk.alki()]));
                    // Row positions are millimetres; for example 10 mm gives 567 twips through
                    // MmToTwip.
                    sect.Fields[(string)g.kk.alke()].Top = MmToTwip(RuntimeHelpers.GetObjectValue(srcDataRow[(string)g.kk.alkj()]));
                    // This field's width and height are measured from its text rather than taken
                    // from the row, so the box grows with the string.
                    sect.Fields[(string)g.kk.alke()].Width = (double)GetTextWidth(strClinicName2, objFont);
                    sect.Fields[(string)g.kk.alke()].Height = (double)GetTextHeight(strClinicName2, objFont);
                    // FromWin32 reads the stored integer with red in the low byte and blue in the
                    // third byte, for example 255 gives pure red.
                    sect.Fields[(string)g.kk.alke()].ForeColor = ColorTranslator.FromWin32((int)Conversions.ToInteger(srcDataRow[(string)g.kk.alkk()]));
                }
                else
                {
                    sect.Fields[(string)g.kk.alke()].Visible = false; // 表示しないとき
                }

                // ///////////////////////////
                // 病院ホームページ表示
                // ///////////////////////////
                if ((bool)Conversions.ToBoolean(srcDataRow[(string)g.kk.alkl()]))
                {
                    // セクションを取得
                    sect.Fields[(string)g.kk.ahbe()].Visible = true;

                    // 文字設定を行う
                    objFont = new Font((string)Conversions.ToString(srcDataRow[(string)g.kk.alkf()]), (float)Conversions.ToSingle(srcDataRow[(string)g.kk.alkm()]));
                    sect.Fields[(string)g.kk.ahbe()].Font = (C1.C1Report.Util.FontHolder)objFont;
                    // Two _customer values are joined around a separator from g.kk to form one
                    // string.
                    strHospComment2 = _customer.x + (string)g.kk.xtr() + _customer.mh;
                    sect.Fields[(string)g.kk.ahbe()].Value = strHospComment2;

                    // 表示位置を設定
                    sect.Fields[(string)g.kk.ahbe()].Left = MmToTwip(RuntimeHelpers.GetObjectValue(srcDataRow[(string)g.kk.alkn()]));
                    sect.Fields[(string)g.kk.ahbe()].Top = MmToTwip(RuntimeHelpers.GetObjectValue(srcDataRow[(string)g.kk.alko()]));
                    // Unlike the first block, the width here comes from the row in millimetres,
                    // and only the height is measured, so long text wraps inside a fixed width.
                    sect.Fields[(string)g.kk.ahbe()].Width = MmToTwip(RuntimeHelpers.GetObjectValue(srcDataRow[(string)g.kk.alkp()]));
                    sect.Fields[(string)g.kk.ahbe()].Height = (double)GetTextHeight(strHospComment2, objFont);
                    sect.Fields[(string)g.kk.ahbe()].ForeColor = ColorTranslator.FromWin32((int)Conversions.ToInteger(srcDataRow[(string)g.kk.alkq()]));
                }
                else
                {
                    sect.Fields[(string)g.kk.ahbe()].Visible = false; // 表示しないとき
                }

                // ///////////////////////////
                // 病院// 診療科ここから
                // ///////////////////////////
                if ((bool)Conversions.ToBoolean(srcDataRow[(string)g.kk.alkr()]))
                {
                    // セクションを取得
                    sect.Fields[(string)g.kk.yjb()].Visible = true;

                    // 文字設定を行う
                    objFont = new Font((string)Conversions.ToString(srcDataRow[(string)g.kk.alkf()]), (float)Conversions.ToSingle(srcDataRow[(string)g.kk.alks()]));
                    sect.Fields[(string)g.kk.yjb()].Font = (C1.C1Report.Util.FontHolder)objFont;
                    // The text is taken directly from _selectedPet.c, and its height is measured
                    // from that same value below.
                    sect.Fields[(string)g.kk.yjb()].Value = _selectedPet.c;

                    // 表示位置を設定
                    sect.Fields[(string)g.kk.yjb()].Left = MmToTwip(RuntimeHelpers.GetObjectValue(srcDataRow[(string)g.kk.alkt()]));
                    sect.Fields[(string)g.kk.yjb()].Top = MmToTwip(RuntimeHelpers.GetObjectValue(srcDataRow[(string)g.kk.alku()]));
                    sect.Fields[(string)g.kk.yjb()].Width = MmToTwip(RuntimeHelpers.GetObjectValue(srcDataRow[(string)g.kk.alkv()]));
                    sect.Fields[(string)g.kk.yjb()].Height = (double)GetTextHeight(_selectedPet.c, objFont);
                    sect.Fields[(string)g.kk.yjb()].ForeColor = ColorTranslator.FromWin32((int)Conversions.ToInteger(srcDataRow[(string)g.kk.alkw()]));
                }
                else
                {
                    sect.Fields[(string)g.kk.yjb()].Visible = false; // 表示しないとき
                }

                // ///////////////////////////
                // 病院// 住所ここから
                // ///////////////////////////
                if ((bool)Conversions.ToBoolean(srcDataRow[(string)g.kk.alkx()]))
                {
                    // セクションを取得
                    sect.Fields[(string)g.kk.alky()].Visible = true;

                    // 文字設定を行う
                    objFont = new Font((string)Conversions.ToString(srcDataRow[(string)g.kk.alkf()]), (float)Conversions.ToSingle(srcDataRow[(string)g.kk.alkz()]));
                    sect.Fields[(string)g.kk.alky()].Font = (C1.C1Report.Util.FontHolder)objFont;
                    // Uses the same fixed width and measured height layout as the blocks above,
                    // with _selectedPet.Q as the text.
                    sect.Fields[(string)g.kk.alky()].Value = _selectedPet.Q;

                    // 表示位置を設定
                    sect.Fields[(string)g.kk.alky()].Left = MmToTwip(RuntimeHelpers.GetObjectValue(srcDataRow[(string)g.kk.alla()]));
                    sect.Fields[(string)g.kk.alky()].Top = MmToTwip(RuntimeHelpers.GetObjectValue(srcDataRow[(string)g.kk.allb()]));
                    sect.Fields[(string)g.kk.alky()].Width = MmToTwip(RuntimeHelpers.GetObjectValue(srcDataRow[(string)g.kk.allc()]));
                    sect.Fields[(string)g.kk.alky()].Height = (double)GetTextHeight(_selectedPet.Q, objFont);
                    sect.Fields[(string)g.kk.alky()].ForeColor = ColorTranslator.FromWin32((int)Conversions.ToInteger(srcDataRow[(string)g.kk.alld()]));
                }
                else
                {
                    sect.Fields[(string)g.kk.alky()].Visible = false; // 表示しないとき
                }

                // ///////////////////////////
                // 病院/サイズ変更ここから
                // ///////////////////////////
                double dblResizeScale;
                // Shared by the two picture blocks below, each of which reassigns it before use.
                C1.C1Report.Field objField;
                if ((bool)Conversions.ToBoolean(srcDataRow[(string)g.kk.alle()]))
                {
                    // セクションを取得
                    sect.Fields[(string)g.kk.allf()].Visible = true;

                    // サイズ変更率を取得
                    dblResizeScale = (double)Conversions.ToDouble(srcDataRow[(string)g.kk.allg()]) / 100d;

                    // サイズ変更
                    objField = sect.Fields[(string)g.kk.allf()];
                    // The scale multiplies whatever size the loaded definition gave the field; for
                    // example a stored value of 150 gives 1.5, so a width of 1000 twips becomes
                    // 1500.
                    objField.Width = objField.Width * dblResizeScale;
                    objField = sect.Fields[(string)g.kk.allf()];
                    objField.Height = objField.Height * dblResizeScale;

                    // 表示位置を設定
                    sect.Fields[(string)g.kk.allf()].Left = MmToTwip(RuntimeHelpers.GetObjectValue(srcDataRow[(string)g.kk.allh()]));
                    sect.Fields[(string)g.kk.allf()].Top = MmToTwip(RuntimeHelpers.GetObjectValue(srcDataRow[(string)g.kk.alli()]));

                    // ロゴ表示
                    sect.Fields[(string)g.kk.allf()].Picture = (object)w.ClinicSettings.GetClinicLogo();
                }
                else
                {
                    // When hidden, the field keeps its size and position from the definition.
                    sect.Fields[(string)g.kk.allf()].Visible = false; // 表示しないとき
                }

                // ///////////////////////////
                // 診療科/院長ロゴ/表示ここから
                // ///////////////////////////
                if ((bool)Conversions.ToBoolean(srcDataRow[(string)g.kk.allj()]))
                {
                    // セクションを取得
                    //ロゴ表示（診療科の写真があるかないか確認）
                    if (_selectedPet.abe.Count > 0)
                    {
                        //最後の1件を表示させるようにする
                        w.FaceImage item = _selectedPet.abe[checked(_selectedPet.abe.Count - 1)];
                        // Only the last entry in _selectedPet.abe is used; its image file path is
                        // built from the image directory and the entry's Id.
                        string ImagePath = Path.GetFullPath(w.ac.PATH_DATA_IMAGE_DIR+(string)g.kk.aaqs() + Conversions.ToString(item.Id) + (string)g.kk.aaqr());
                        if (File.Exists(ImagePath))
                        {
                            // The picture field is shown only when the list has an entry and its
                            // file exists on disk; otherwise it stays hidden.
                            sect.Fields[(string)g.kk.allk()].Visible = true;

                            // ロゴ表示
                            sect.Fields[(string)g.kk.allk()].Picture = Image.FromFile(ImagePath);
                        }
                        else
                        {
                            sect.Fields[(string)g.kk.allk()].Visible = false;
                        }
                    }
                    else
                    {
                        // The resize and position steps below still run when the field was hidden
                        // above, because they sit outside the image checks.
                        sect.Fields[(string)g.kk.allk()].Visible = false;
                    }

                    // サイズ変更
                    dblResizeScale = (double)Conversions.ToDouble(srcDataRow[(string)g.kk.alll()]) / 100d;
                    // サイズ変更
                    objField = sect.Fields[(string)g.kk.allk()];
                    // The same percent scaling as the block above, read from its own row column.
                    objField.Width = objField.Width * dblResizeScale;
                    objField = sect.Fields[(string)g.kk.allk()];
                    objField.Height = objField.Height * dblResizeScale;

                    // 表示位置を設定
                    sect.Fields[(string)g.kk.allk()].Left = MmToTwip(RuntimeHelpers.GetObjectValue(srcDataRow[(string)g.kk.allm()]));
                    sect.Fields[(string)g.kk.allk()].Top = MmToTwip(RuntimeHelpers.GetObjectValue(srcDataRow[(string)g.kk.alln()]));
                }
                else
                {
                    sect.Fields[(string)g.kk.allk()].Visible = false; // 表示しないとき
                }


                // ///////////////////////////
                // 診療科ロゴ/表示ここから
                // ///////////////////////////
                if (Conversions.ToInteger(srcDataRow[(string)g.kk.allo()]) == 0) // ロゴを出力する = 0 、出力しない = 1
                {
                    // ロゴを帳票本体もしくはロゴフィールドに入れるか
                    if ((bool)Conversions.ToBoolean(srcDataRow[(string)g.kk.allp()]))
                    {
                        // In this branch the field is hidden and report.Layout.Picture is left as
                        // the definition set it.
                        sect.Fields[(string)g.kk.allq()].Visible = false; // 表示しないとき
                    }
                    else
                    {
                        Image resltImage;
                        byte[] ImageData;
                        // A database NULL in the image column becomes a null array, which leads to
                        // the no-image branch below.
                        if (Information.IsDBNull(RuntimeHelpers.GetObjectValue(srcDataRow[(string)g.kk.acvj()]))) // データがない場合は Nothing
                            ImageData = null;
                        else
                            ImageData = (byte[])srcDataRow[(string)g.kk.acvj()];
                        if (ImageData != null)
                        {
                            // byte 配列を Image 型へ変換
                            ImageConverter imgcv = new ImageConverter();
                            // ImageConverter turns the stored bytes back into an Image.
                            resltImage = (Image)imgcv.ConvertFrom(ImageData);
                            // The flag read through acvh picks where the image goes: into this
                            // field when true, or onto report.Layout.Picture when false, which
                            // puts it on the report layout instead of in the field.
                            if ((bool)Conversions.ToBoolean(srcDataRow[(string)g.kk.acvh()])) // チェックが入っている場合
                            {
                                sect.Fields[(string)g.kk.allq()].Visible = true;
                                sect.Fields[(string)g.kk.allq()].Picture = resltImage;
                            }
                            else // チェックが入っていない場合
                            {
                                sect.Fields[(string)g.kk.allq()].Visible = false; // 表示しないとき
                                report.Layout.Picture = resltImage;
                            }
                        }
                        else
                        {
                            sect.Fields[(string)g.kk.allq()].Visible = false;
                            // With no stored image, the layout picture is cleared as well as the
                            // field hidden.
                            report.Layout.Picture = null;
                        }
                    }
                }
                else
                {
                    sect.Fields[(string)g.kk.allq()].Visible = false; // 表示しないとき
                }
                // All Detail fields are set by this point; only the print form choice and display
                // remain.
                sect = null;

                // レポート印刷先フォーム
                string PrintFormStatus;
                // Only a stored value of exactly 1 selects portrait; 0, 2 or any other value falls
                // to landscape.
                if (Conversions.ToInteger(srcDataRow[(string)g.kk.allr()]) != 1)
                {
                    PrintFormStatus = w.ac.HOSPCARD_LAND;
                }
                else // 「縦」の場合
                {
                    PrintFormStatus = w.ac.HOSPCARD_PORT;
                }

                // レポートフォーム 表示
                var frmPrint = new FormPrint(PrintFormStatus, report);
                frmPrint.StartPosition = FormStartPosition.CenterParent;
                // The print form is modal and owned by this form, so xG returns only after it
                // closes.
                frmPrint.ShowDialog(this);

                
            }
        }
        // mm→TWIP変換（1mm=56.7TWIP）
        private double MmToTwip(object arg)
        {
            // 56.7 is about 1440 twips per inch divided by 25.4 mm per inch; for example 20 mm
            // gives 1134 twips.
            double _returnval_ = 56.7d * Conversions.ToDouble(arg);
            return _returnval_;
        }
        // 高さ取得
        private float GetTextHeight(string strText, Font objFont)
        {
            // 文字列の高さをTWIP単位で
            float _returnval_ = (float)MeasureTextHeight(strText, objFont) * 15f;
            // The factor 15 equals 1440 twips per inch divided by 96 pixels per inch; for example
            // a 20 pixel high string gives 300 twips.
            return _returnval_;
        }
        //----------------------------------
        //フォントサイズ定型関数
        //----------------------------------
        private float MeasureTextHeight(string strText, Font objFont)
        {
            // ラベルコントロールインスタンス化
            var objldTest = new System.Windows.Forms.Label();
            // ラベルに文字列をセット
            objldTest.Font = objFont ;
            // The label holds the font and text; only its size is used, to size the scratch bitmap
            // that supplies a Graphics for measuring.
            objldTest.Text = strText;
            // 調査用イメージを作る
            Bitmap bmpDummy = new Bitmap(objldTest.Width, objldTest.Height);
            Graphics g = Graphics.FromImage(bmpDummy);
            StringFormat sf = new StringFormat();
            // Drawing happens only on the scratch bitmap, which is never returned or shown.
            g.DrawString(objldTest.Text, objFont, Brushes.Black, 0, 0, sf);
            // リターンバリューに幅と高さを代入
            SizeF sz = g.MeasureString(objldTest.Text, objFont, 1000, sf);
            // 矩形の表示
            g.DrawRectangle(Pens.Red, 0f, 0f, sz.Width, sz.Height);
            // 高さを返す
            float _returnval_ = sz.Height;
            // MeasureString was given a 1000 pixel maximum width, so longer text wraps and the
            // height covers every wrapped line.
            return _returnval_;
        }
        // 幅取得
        private float GetTextWidth(string strText, Font objFont)
        {
            // 文字列の幅をTWIP単位で
            float _returnval_ = (float)w.EtcFunction.GetTextPixel(strText, objFont) * 15f;
            // Uses the same 15 twips per pixel factor as GetTextHeight, applied to the value from
            // w.EtcFunction.GetTextPixel.
            return _returnval_;
        }
    }
}
