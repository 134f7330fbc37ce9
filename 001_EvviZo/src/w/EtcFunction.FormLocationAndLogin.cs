/*
 * Validates a configured output folder and writes a one-line, separator-delimited request file
 * into it, and saves and restores a form's screen position and a display scale factor through the
 * GetRegValue and SetRegValue helpers. SetVitaCROutput reports each failure it catches in a
 * message box and returns false instead of throwing. GetFormLocation and SetFormLocation choose
 * one of two value names depending on whether the scale is exactly 1.0, so a position saved at one
 * scale is only read back at that scale. GetScaleSetting normalises the stored scale to 1.0, 1.25
 * or 1.5 and writes it back. The two enums define unsigned numeric codes that start at 1.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Drawing;
using System.IO;
using System.Reflection;
using System.Text;
using System.Windows.Forms;

namespace w
{
    internal partial class EtcFunction
    {
        internal partial class WindowsLoginUsernameGet
        {
            /// <summary>
            /// Returns true only after the request file has been written. The folder check differs
            /// by machine role: the server branch may create the folder, the other branch only
            /// checks it. Then the record is built and written.
            /// </summary>
            internal static bool SetVitaCROutput(string flow_id, string dir, string file_name, int output_type, string command, string delFileFlag, string msg1Flag, string msg2Flag)
            {
                bool result;
                // The path read here may be rewritten in the non-server branch. It is then used as
                // the direct prefix of the output file name.
                string BetCROutputPath = ClinicSettings.GetVitaCROutputPath();
                if (IsServerPC())
                {
                    try
                    {
                        // Setting values 0 and 2 share the create-if-missing path and 1 only
                        // requires the folder to exist. Any other value skips every folder check
                        // and goes straight to writing.
                        int VitaCROutput = ClinicSettings.GetVitaCROutput();
                        if (VitaCROutput == 0 || VitaCROutput == 2)
                        {
                            if (!Directory.Exists(BetCROutputPath))
                            {
                                // A missing path that starts with the prefix returned by xul() is
                                // never created. It is reported, and the method stops.
                                if (BetCROutputPath.StartsWith((string)global::g.kk.xul()))
                                {
                                    string Msg = (string)global::g.kk.abhq() + BetCROutputPath + (string)global::g.kk.abhr();
                                    MessageBox.Show(Msg, (string)global::g.kk.abhs(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                                    result = false;
                                    return result;
                                }
                                else
                                {
                                    try
                                    {
                                        // Directory.CreateDirectory also creates any missing
                                        // parent folders, so a nested path needs no separate
                                        // steps.
                                        Directory.CreateDirectory(BetCROutputPath);
                                    }
                                    catch (Exception ex)
                                    {
                                        // SetProjectError and ClearProjectError set and reset the
                                        // Visual Basic Err state. Each early return in a catch
                                        // keeps this pair around its message box.
                                        ProjectData.SetProjectError(ex);
                                        string Msg2 = (string)global::g.kk.abht() + ex.Message;
                                        MessageBox.Show(Msg2, (string)global::g.kk.abhs(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                                        result = false;
                                        ProjectData.ClearProjectError();
                                        return result;
                                    }
                                }
                            }
                        }
                        else if (VitaCROutput == 1)
                        {
                            // In mode 1 the server never creates the folder; a missing folder is
                            // only reported.
                            if (!Directory.Exists(BetCROutputPath))
                            {
                                string Msg3 = (string)global::g.kk.abhq() + BetCROutputPath + (string)global::g.kk.abhu();
                                MessageBox.Show(Msg3, (string)global::g.kk.abhs(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                                result = false;
                                return result;
                            }
                        }
                    }
                    catch (Exception ex2)
                    {
                        ProjectData.SetProjectError(ex2);
                        // Anything thrown during the checks, such as from reading the setting or
                        // testing the path, ends here with one general message that includes the
                        // path.
                        string Msg4 = (string)global::g.kk.abhq() + BetCROutputPath + (string)global::g.kk.abhv();
                        MessageBox.Show(Msg4, (string)global::g.kk.abhs(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                        result = false;
                        ProjectData.ClearProjectError();
                        return result;
                    }
                }
                else
                {
                    try
                    {
                        int VitaCROutput2 = ClinicSettings.GetVitaCROutput();
                        if (VitaCROutput2 == 0 || VitaCROutput2 == 2)
                        {
                            string root = Path.GetPathRoot(Assembly.GetExecutingAssembly().Location);
                            // string.Replace swaps every occurrence of the running assembly's
                            // drive root, not just a leading one. The replacement is built from
                            // xul(), ac.a and xpx(). For example, with the assembly on C:\, each
                            // "C:\" in the path is replaced. A path on another drive is left
                            // unchanged.
                            BetCROutputPath = BetCROutputPath.Replace(root, Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(global::g.kk.xul(), ac.a), global::g.kk.xpx())));
                            // On a non-server machine the rewritten folder is only checked and
                            // never created.
                            if (!Directory.Exists(BetCROutputPath))
                            {
                                string Msg5 = (string)global::g.kk.abhq() + BetCROutputPath + (string)global::g.kk.abhr();
                                MessageBox.Show(Msg5, (string)global::g.kk.abhs(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                                result = false;
                                return result;
                            }
                        }
                        else if (VitaCROutput2 == 1)
                        {
                            // Mode 1 here checks the configured path as read, without the
                            // drive-root rewrite used for modes 0 and 2.
                            if (!Directory.Exists(BetCROutputPath))
                            {
                                string Msg6 = (string)global::g.kk.abhq() + BetCROutputPath + (string)global::g.kk.abhw();
                                MessageBox.Show(Msg6, (string)global::g.kk.abhs(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                                result = false;
                                return result;
                            }
                        }
                    }
                    catch (Exception ex3)
                    {
                        ProjectData.SetProjectError(ex3);
                        string Msg7 = (string)global::g.kk.abhq() + BetCROutputPath + (string)global::g.kk.abhv();
                        MessageBox.Show(Msg7, (string)global::g.kk.abhs(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                        result = false;
                        ProjectData.ClearProjectError();
                        return result;

                    }
                }
                // Without zero padding, the first two parts of flow_id are parsed as integers and
                // rejoined, which strips leading zeros: "007", separator, "012" becomes "7",
                // separator, "12". Any further parts are dropped. A non-numeric part, or fewer
                // than two parts, throws here outside every try block, so the exception reaches
                // the caller instead of a message box.
                if (!ClinicSettings.IsVitaCRIdZeroPadded())
                {
                    int num = Conversions.ToInteger(Strings.Split(flow_id, (string)global::g.kk.yif(), -1, CompareMethod.Binary)[0]);
                    int num2 = Conversions.ToInteger(Strings.Split(flow_id, (string)global::g.kk.yif(), -1, CompareMethod.Binary)[1]);
                    flow_id = Conversions.ToString(num) + (string)global::g.kk.yif() + Conversions.ToString(num2);
                }
                // The file name embeds the current time in the abdt() format. Two calls within the
                // same formatted timestamp target the same file, and the later one replaces the
                // earlier because the writer does not append.
                string text = (string)global::g.kk.abhx() + DateAndTime.Now.ToString((string)global::g.kk.abdt()) + (string)global::g.kk.aanz();
                // No separator is inserted, so the configured folder path must already end with
                // one.
                string text2 = BetCROutputPath + text;
                // The record has 12 positional fields joined by the zae() separator: flow_id, dir
                // and file_name joined by yly(), empty, output_type, four empties, command,
                // delFileFlag, msg1Flag, msg2Flag. It ends with ypq(). Adding or removing a
                // separator shifts every later field.
                StringBuilder sb = new StringBuilder();
                sb.Append(flow_id);
                sb.Append((string)global::g.kk.zae() + dir + (string)global::g.kk.yly() + file_name);
                sb.Append((string)global::g.kk.zae());
                sb.Append((string)global::g.kk.zae() + Conversions.ToString(output_type));
                sb.Append((string)global::g.kk.zae());
                sb.Append((string)global::g.kk.zae());
                sb.Append((string)global::g.kk.zae());
                sb.Append((string)global::g.kk.zae());
                sb.Append((string)global::g.kk.zae() + command);
                sb.Append((string)global::g.kk.zae() + delFileFlag);
                sb.Append((string)global::g.kk.zae() + msg1Flag);
                sb.Append((string)global::g.kk.zae() + msg2Flag);
                sb.Append((string)global::g.kk.ypq());
                try
                {
                    // The encoding is looked up by the name from zcx(). The writer opens in
                    // overwrite mode.
                    using (StreamWriter streamWriter = new StreamWriter(text2, false, Encoding.GetEncoding((string)global::g.kk.zcx())))
                    {
                        streamWriter.Write(sb.ToString());
                        streamWriter.Close();
                    }
                }
                catch (IOException ex4)
                {
                    ProjectData.SetProjectError(ex4);
                    string Msg8 = (string)global::g.kk.abhy();
                    MessageBox.Show(Msg8, (string)global::g.kk.abhs(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                    result = false;
                    ProjectData.ClearProjectError();
                    return result;

                }
                catch (UnauthorizedAccessException ex5)
                {
                    ProjectData.SetProjectError(ex5);
                    string Msg9 = (string)global::g.kk.abhq() + BetCROutputPath + (string)global::g.kk.abhz();
                    MessageBox.Show(Msg9, (string)global::g.kk.abhs(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                    result = false;
                    ProjectData.ClearProjectError();
                    return result;
                }
                catch (Exception ex6)
                {
                    ProjectData.SetProjectError(ex6);
                    string Msg10 = (string)global::g.kk.abia() + ex6.Message;
                    MessageBox.Show(Msg10, (string)global::g.kk.abhs(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                    result = false;
                    ProjectData.ClearProjectError();
                    return result;
                }
                result = true;
                return result;
            }

            /// <summary>
            /// Returns (0, 0) when a stored value exists but does not split into exactly two
            /// numeric parts. Otherwise it returns the stored point, possibly re-centred on
            /// request, or the centre of the working area when nothing is stored.
            /// </summary>
            internal static Point GetFormLocation(float p_scale, Form frm)
            {
                Point GetFormLocation = new Point(0, 0);
                string RegValue = "";
                if (p_scale == 1.0f)
                {
                    // A scale of exactly 1.0 uses the abhk() value name and any other scale uses
                    // abhl(), matching SetFormLocation.
                    RegValue = GetRegValue((string)global::g.kk.zac(), (string)global::g.kk.abhk(), "");
                }
                else
                {
                    RegValue = GetRegValue((string)global::g.kk.zac(), (string)global::g.kk.abhl(), "");
                }
                if (RegValue != "")
                {//交保存的位置记录
                    string[] array = RegValue.Split(new char[]
                    {
                        ','
                    });
                    if ((2 == array.Length) && Versioned.IsNumeric(array[0]) && Versioned.IsNumeric(array[1]))
                    {
                        int x = Conversions.ToInteger(array[0]);
                        int y = Conversions.ToInteger(array[1]);
                        // Only the working area's Width and Height are used, so bounds are
                        // measured from zero rather than from the area's own Left and Top.
                        Rectangle u = System.Windows.Forms.Screen.GetWorkingArea(frm);
                        int num = u.Width;
                        u = System.Windows.Forms.Screen.GetWorkingArea(frm);
                        int num2 = u.Height;
                        bool flag;
                        // A position counts as off-screen when more than half the form lies past
                        // an edge. With a working width of 1920 and a form 800 wide, x is accepted
                        // from -400 to 1520. The checked arithmetic throws OverflowException on
                        // overflow.
                        if (x < checked(frm.Width / -2) || checked(num - frm.Width / 2) < x)
                        {
                            flag = true;
                        }
                        else
                        {
                            flag = false;
                        }
                        bool flag2;
                        if (y < checked(frm.Height / -2) || checked(num2 - frm.Height / 2) < y)
                        {
                            flag2 = true;
                        }
                        else
                        {
                            flag2 = false;
                        }
                        if (flag | flag2)
                        {
                            string message = (string)global::g.kk.abhm();
                            // The default button is No. Answering No keeps the out-of-range stored
                            // position as is.
                            if (MessageBox.Show(message, (string)global::g.kk.abhn(), MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button2) == DialogResult.Yes)
                            {
                                // Centres the form and clamps to 0 when it is wider than the area:
                                // (1920 - 800) / 2 = 560, while a form 2000 wide gives -40,
                                // clamped to 0.
                                x = checked(num - frm.Width) / 2;
                                if (x < 0)
                                {
                                    x = 0;
                                }
                                y = checked(num2 - frm.Height) / 2;
                                if (y < 0)
                                {
                                    y = 0;
                                }
                            }
                        }
                        GetFormLocation = new Point(x, y);
                    }
                }
                else
                {//不交保存的位置记录，这里固定屏幕位置为画面正中位置
                    // With no stored value, the form is centred the same way, with the same
                    // clamping to 0.
                    Rectangle u = System.Windows.Forms.Screen.GetWorkingArea(frm);
                    int x2 = checked(u.Width - frm.Width) / 2;
                    if (x2 < 0)
                    {
                        x2 = 0;
                    }
                    u = System.Windows.Forms.Screen.GetWorkingArea(frm);
                    int y2 = checked(u.Height - frm.Height) / 2;
                    if (y2 < 0)
                    {
                        y2 = 0;
                    }
                    GetFormLocation = new Point(x2, y2);
                }
                return GetFormLocation;
            }

            internal static void SetFormLocation(float p_scale, Form frm)
            {
                // GetFormLocation reads back only a value that splits on a comma into two numeric
                // parts, so the abhj() format must produce that shape from Left and Top.
                string value = string.Format((string)global::g.kk.abhj(), frm.Left, frm.Top);
                if (p_scale == 1.0f)
                {
                    SetRegValue((string)global::g.kk.zac(), (string)global::g.kk.abhk(), value);
                }
                else
                {
                    SetRegValue((string)global::g.kk.zac(), (string)global::g.kk.abhl(), value);
                }
            }

            /// <summary>
            /// Falls back to 1.0 when the stored value is not numeric or is not one of 1.0, 1.25 or
            /// 1.5. The exact comparisons work because these three values are exactly representable
            /// as floats.
            /// </summary>
            internal static float GetScaleSetting()
            {
                float result = 1.0f;
                string RegValue = GetRegValue((string)global::g.kk.zac(), (string)global::g.kk.abhi(), (string)global::g.kk.zaf());
                if (Versioned.IsNumeric(RegValue))
                {
                    result = Conversions.ToSingle(RegValue);
                    if ((result != 1.0f) & (result != 1.25f) & (result != 1.5f))
                    {
                        result = 1.0f;
                    }
                }
                else
                {
                    result = 1.0f;
                }
                // The normalised value is written back on every call, so an invalid or missing
                // entry is replaced by what was returned.
                SetRegValue((string)global::g.kk.zac(), (string)global::g.kk.abhi(), Conversions.ToString(result));
                return result;
            }
        }

        /// <summary>
        /// Members after the first take consecutive values, so LOCAL_MACHINE is 2 and ENTERPRISE is
        /// 3.
        /// </summary>
        internal enum CRED_PERSIST : uint
        {
            SESSION = 1U,
            LOCAL_MACHINE,
            ENTERPRISE
        }

        /// <summary>
        /// GENERIC through MAXIMUM are consecutive from 1 to 7. MAXIMUM_EX is set explicitly to
        /// 1007, which is MAXIMUM plus 1000.
        /// </summary>
        internal enum CRED_TYPE : uint
        {
            GENERIC = 1U,
            DOMAIN_PASSWORD,
            DOMAIN_CERTIFICATE,
            DOMAIN_VISIBLE_PASSWORD,
            GENERIC_CERTIFICATE,
            DOMAIN_EXTENDED,
            MAXIMUM,
            MAXIMUM_EX = 1007U
        }
    }
}
