/*
 * A user control that shows one record's summary, built from the DataRow array passed to its
 * constructor, with labels for number, pet name, amounts and date range and a panel and check box
 * for selecting it. The constructor stores the rows, and the Load handler builds the tax caption
 * from ClinicSettings, widens the pet name label, scales the labels when the application size
 * factor is above 1, and then calls ShowData. The fourth result caption label draws that tax
 * caption itself in its Paint handler. Helper methods fit the pet name to the label width, add up
 * amounts over the rows, and read the record ID from the first row.
 */
using global::System;
using global::System.Collections.Generic;
using global::System.ComponentModel;
using global::System.Data;
using global::System.Drawing;
using global::System.Diagnostics;
using global::System.Runtime.CompilerServices;
using global::System.Windows.Forms;
using global::Microsoft.VisualBasic;
using global::Microsoft.VisualBasic.CompilerServices;

namespace w
{
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    internal partial class KarteKantenPanel : UserControl
    {

        // UserControl はコンポーネント一覧に後処理を実行するために dispose をオーバーライドします。
        [DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            // The finally block makes base.Dispose run even when disposing the component container
            // throws, so the control's own handle and resources are still released.
            try
            {
                if (disposing)
                {
                    // components stays null when the designer added no components, so the check
                    // avoids calling Dispose on null.
                    if (components != null)
                    {
                        components.Dispose();
                    }
                }
            }
            finally
            {
                base.Dispose(disposing);
            }
        }

        // Windows フォーム デザイナーで必要です。
        private global::System.ComponentModel.IContainer components;

        /// <summary>
        /// Each control field is reached only through the property of the same name, whose setter
        /// can attach event handlers to the control.
        /// </summary>
        [AccessedThroughProperty("lbl_copayment")]
        private Label _lbl_copayment;
        [AccessedThroughProperty("lbl_inspayment")]
        private Label _lbl_inspayment;
        [AccessedThroughProperty("lbl_split")]
        private Label _lbl_split;
        [AccessedThroughProperty("lbl_copayment_cap")]
        private Label _lbl_copayment_cap;
        [AccessedThroughProperty("pnl_select")]
        private Panel _pnl_select;
        [AccessedThroughProperty("cbx_select")]
        private CheckBox _cbx_select;
        [AccessedThroughProperty("lbl_inspayment_cap")]
        private Label _lbl_inspayment_cap;
        [AccessedThroughProperty("lbl_karte_no_cap")]
        private Label _lbl_karte_no_cap;
        [AccessedThroughProperty("lbl_karte_no")]
        private Label _lbl_karte_no;
        [AccessedThroughProperty("lbl_total_cap")]
        private Label _lbl_total_cap;
        [AccessedThroughProperty("lbl_pet_name")]
        private Label _lbl_pet_name;
        [AccessedThroughProperty("lbl_result4")]
        private Label _lbl_result4;
        [AccessedThroughProperty("lbl_result1_cap")]
        private Label _lbl_result1_cap;
        [AccessedThroughProperty("lbl_result3")]
        private Label _lbl_result3;
        [AccessedThroughProperty("lbl_total")]
        private Label _lbl_total;
        [AccessedThroughProperty("lbl_result2_cap")]
        private Label _lbl_result2_cap;
        [AccessedThroughProperty("lbl_result2")]
        private Label _lbl_result2;
        [AccessedThroughProperty("lbl_result3_cap")]
        private Label _lbl_result3_cap;
        [AccessedThroughProperty("lbl_result4_cap")]
        private Label _lbl_result4_cap;
        [AccessedThroughProperty("lbl_result1")]
        private Label _lbl_result1;
        [AccessedThroughProperty("pnl_spec_dta")]
        private Panel _pnl_spec_dta;
        [AccessedThroughProperty("lbl_karte_no_sep")]
        private Label _lbl_karte_no_sep;
        [AccessedThroughProperty("lbl_pet_name_cap")]
        private Label _lbl_pet_name_cap;
        [AccessedThroughProperty("lbl_pet_name_sep")]
        private Label _lbl_pet_name_sep;
        [AccessedThroughProperty("lbl_consult_date_range_cap")]
        private Label _lbl_consult_date_range_cap;
        [AccessedThroughProperty("lbl_consult_date_range")]
        private Label _lbl_consult_date_range;
        [AccessedThroughProperty("lbl_consult_date_range_sep")]
        private Label _lbl_consult_date_range_sep;

        /// <summary>
        /// The rows for this record, set by the constructor. CalcAdjustedAmount and SumAmount read
        /// the first row without a check, so they need a non-null array with at least one row.
        /// KarteId returns -1 instead.
        /// </summary>
        private DataRow[] _rows = null;
        /// <summary>
        /// Holds a placeholder until the Load handler replaces it with the caption that includes
        /// the current tax rate. lbl_result4_cap_Paint draws this value.
        /// </summary>
        private string _taxCaption = (string)global::g.kk.yij();
        internal int KarteIndex = -1;
        internal string KarteNo = "";
        internal string PetName = "";
        internal decimal InsPayment;
        internal decimal CoPayment;
        internal decimal Result1;
        internal decimal Result2;
        internal decimal Result3;
        internal decimal Result4;
        internal string ConsultDateRange = "";
        internal decimal Total;
        internal bool Selected = false;
        internal string ExtraText = "";
        internal decimal Amount1;
        internal decimal Amount2;
        internal decimal Amount3;
        internal decimal Amount4;
        internal int Count1 = 0;
        internal int Count2 = 0;
        internal string Note = "";
        /// <summary>
        /// Backing delegate for the CheckedChanged event. It is null while no handler is attached.
        /// </summary>
        private CheckedChangedEventHandler CheckedChangedEvent;

        internal virtual Label lbl_copayment
        {
            [DebuggerNonUserCode()]
            get
            {
                return _lbl_copayment;
            }
            // Synchronized locks on the control instance, so two threads cannot assign the same
            // control at once.
            [MethodImpl(MethodImplOptions.Synchronized), DebuggerNonUserCode()]
            set
            {
                _lbl_copayment = value;
            }
        }
        internal virtual Label lbl_inspayment
        {
            [DebuggerNonUserCode()]
            get
            {
                return _lbl_inspayment;
            }
            [MethodImpl(MethodImplOptions.Synchronized), DebuggerNonUserCode()]
            set
            {
                _lbl_inspayment = value;
            }
        }
        internal virtual Label lbl_split
        {
            [DebuggerNonUserCode()]
            get
            {
                return _lbl_split;
            }
            [MethodImpl(MethodImplOptions.Synchronized), DebuggerNonUserCode()]
            set
            {
                _lbl_split = value;
            }
        }
        internal virtual Label lbl_copayment_cap
        {
            [DebuggerNonUserCode()]
            get
            {
                return _lbl_copayment_cap;
            }
            [MethodImpl(MethodImplOptions.Synchronized), DebuggerNonUserCode()]
            set
            {
                _lbl_copayment_cap = value;
            }
        }
        internal virtual Panel pnl_select
        {
            [DebuggerNonUserCode()]
            get
            {
                return _pnl_select;
            }
            [MethodImpl(MethodImplOptions.Synchronized), DebuggerNonUserCode()]
            set
            {
                // A new delegate for the same instance and method compares equal to the one added
                // earlier, so the -= below removes the handler that was actually attached.
                EventHandler value2 = new EventHandler(pnl_select_Click);
                if (_pnl_select != null)
                {
                    // The handler is detached from the old panel before the field is replaced, so
                    // clicks on a panel that was swapped out no longer reach this control.
                    _pnl_select.Click -= value2;
                }
                _pnl_select = value;
                if (_pnl_select != null)
                {
                    _pnl_select.Click += value2;
                }
            }
        }
        internal virtual CheckBox cbx_select
        {
            [DebuggerNonUserCode()]
            get
            {
                return _cbx_select;
            }
            [MethodImpl(MethodImplOptions.Synchronized), DebuggerNonUserCode()]
            set
            {
                // Follows the same pattern as pnl_select: the CheckedChanged handler moves from
                // the old check box to the new one, and null on either side is skipped.
                EventHandler value2 = new EventHandler(cbx_select_CheckedChanged);
                if (_cbx_select != null)
                {
                    _cbx_select.CheckedChanged -= value2;
                }
                _cbx_select = value;
                if (_cbx_select != null)
                {
                    _cbx_select.CheckedChanged += value2;
                }
            }
        }
        internal virtual Label lbl_inspayment_cap
        {
            [DebuggerNonUserCode()]
            get
            {
                return _lbl_inspayment_cap;
            }
            [MethodImpl(MethodImplOptions.Synchronized), DebuggerNonUserCode()]
            set
            {
                _lbl_inspayment_cap = value;
            }
        }
        internal virtual Label lbl_karte_no_cap
        {
            [DebuggerNonUserCode()]
            get
            {
                return _lbl_karte_no_cap;
            }
            [MethodImpl(MethodImplOptions.Synchronized), DebuggerNonUserCode()]
            set
            {
                _lbl_karte_no_cap = value;
            }
        }
        internal virtual Label lbl_karte_no
        {
            [DebuggerNonUserCode()]
            get
            {
                return _lbl_karte_no;
            }
            [MethodImpl(MethodImplOptions.Synchronized), DebuggerNonUserCode()]
            set
            {
                _lbl_karte_no = value;
            }
        }
        internal virtual Label lbl_total_cap
        {
            [DebuggerNonUserCode()]
            get
            {
                return _lbl_total_cap;
            }
            [MethodImpl(MethodImplOptions.Synchronized), DebuggerNonUserCode()]
            set
            {
                _lbl_total_cap = value;
            }
        }
        internal virtual Label lbl_pet_name
        {
            [DebuggerNonUserCode()]
            get
            {
                return _lbl_pet_name;
            }
            [MethodImpl(MethodImplOptions.Synchronized), DebuggerNonUserCode()]
            set
            {
                _lbl_pet_name = value;
            }
        }
        internal virtual Label lbl_result4
        {
            [DebuggerNonUserCode()]
            get
            {
                return _lbl_result4;
            }
            [MethodImpl(MethodImplOptions.Synchronized), DebuggerNonUserCode()]
            set
            {
                _lbl_result4 = value;
            }
        }
        internal virtual Label lbl_result1_cap
        {
            [DebuggerNonUserCode()]
            get
            {
                return _lbl_result1_cap;
            }
            [MethodImpl(MethodImplOptions.Synchronized), DebuggerNonUserCode()]
            set
            {
                _lbl_result1_cap = value;
            }
        }
        internal virtual Label lbl_result3
        {
            [DebuggerNonUserCode()]
            get
            {
                return _lbl_result3;
            }
            [MethodImpl(MethodImplOptions.Synchronized), DebuggerNonUserCode()]
            set
            {
                _lbl_result3 = value;
            }
        }
        internal virtual Label lbl_total
        {
            [DebuggerNonUserCode()]
            get
            {
                return _lbl_total;
            }
            [MethodImpl(MethodImplOptions.Synchronized), DebuggerNonUserCode()]
            set
            {
                _lbl_total = value;
            }
        }
        internal virtual Label lbl_result2_cap
        {
            [DebuggerNonUserCode()]
            get
            {
                return _lbl_result2_cap;
            }
            [MethodImpl(MethodImplOptions.Synchronized), DebuggerNonUserCode()]
            set
            {
                _lbl_result2_cap = value;
            }
        }
        internal virtual Label lbl_result2
        {
            [DebuggerNonUserCode()]
            get
            {
                return _lbl_result2;
            }
            [MethodImpl(MethodImplOptions.Synchronized), DebuggerNonUserCode()]
            set
            {
                _lbl_result2 = value;
            }
        }
        internal virtual Label lbl_result3_cap
        {
            [DebuggerNonUserCode()]
            get
            {
                return _lbl_result3_cap;
            }
            [MethodImpl(MethodImplOptions.Synchronized), DebuggerNonUserCode()]
            set
            {
                _lbl_result3_cap = value;
            }
        }
        internal virtual Label lbl_result4_cap
        {
            [DebuggerNonUserCode()]
            get
            {
                return _lbl_result4_cap;
            }
            [MethodImpl(MethodImplOptions.Synchronized), DebuggerNonUserCode()]
            set
            {
                // Only this caption label gets a Paint handler. This is how the tax caption is
                // drawn in place of the label's own text.
                PaintEventHandler value2 = new PaintEventHandler(lbl_result4_cap_Paint);
                if (_lbl_result4_cap != null)
                {
                    _lbl_result4_cap.Paint -= value2;
                }
                _lbl_result4_cap = value;
                if (_lbl_result4_cap != null)
                {
                    _lbl_result4_cap.Paint += value2;
                }
            }
        }
        internal virtual Label lbl_result1
        {
            [DebuggerNonUserCode()]
            get
            {
                return _lbl_result1;
            }
            [MethodImpl(MethodImplOptions.Synchronized), DebuggerNonUserCode()]
            set
            {
                _lbl_result1 = value;
            }
        }
        internal virtual Panel pnl_spec_dta
        {
            [DebuggerNonUserCode()]
            get
            {
                return _pnl_spec_dta;
            }
            [DebuggerNonUserCode(), MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_spec_dta = value;
            }
        }
        internal virtual Label lbl_karte_no_sep
        {
            [DebuggerNonUserCode()]
            get
            {
                return _lbl_karte_no_sep;
            }
            [DebuggerNonUserCode(), MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_karte_no_sep = value;
            }
        }
        internal virtual Label lbl_pet_name_cap
        {
            [DebuggerNonUserCode()]
            get
            {
                return _lbl_pet_name_cap;
            }
            [DebuggerNonUserCode(), MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_pet_name_cap = value;
            }
        }
        internal virtual Label lbl_pet_name_sep
        {
            [DebuggerNonUserCode()]
            get
            {
                return _lbl_pet_name_sep;
            }
            [DebuggerNonUserCode(), MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_pet_name_sep = value;
            }
        }
        internal virtual Label lbl_consult_date_range_cap
        {
            [DebuggerNonUserCode()]
            get
            {
                return _lbl_consult_date_range_cap;
            }
            [DebuggerNonUserCode(), MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_consult_date_range_cap = value;
            }
        }
        internal virtual Label lbl_consult_date_range
        {
            [DebuggerNonUserCode()]
            get
            {
                return _lbl_consult_date_range;
            }
            [DebuggerNonUserCode(), MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_consult_date_range = value;
            }
        }
        internal virtual Label lbl_consult_date_range_sep
        {
            [DebuggerNonUserCode()]
            get
            {
                return _lbl_consult_date_range_sep;
            }
            [DebuggerNonUserCode(), MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_consult_date_range_sep = value;
            }
        }
        /// <summary>
        /// Signature used by the CheckedChanged event that this control raises to its subscribers.
        /// </summary>
        internal delegate void CheckedChangedEventHandler(object sender, EventArgs e);

        internal event CheckedChangedEventHandler CheckedChanged
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                // Delegate.Combine accepts a null first argument, so the first subscriber simply
                // becomes the whole invocation list.
                CheckedChangedEvent = (CheckedChangedEventHandler)Delegate.Combine(CheckedChangedEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                // When the last handler is removed, Delegate.Remove returns null, which puts the
                // field back in its "no subscribers" state.
                CheckedChangedEvent = (CheckedChangedEventHandler)Delegate.Remove(CheckedChangedEvent, value);
            }
        }

        internal KarteKantenPanel(DataRow[] rows)
        {
            // The Load handler is attached before InitializeComponent, and _rows is assigned right
            // after. Load is raised only when the control is first shown, so KarteKantenPanel_Load
            // and ShowData already see the rows.
            Load += new EventHandler(KarteKantenPanel_Load);
            InitializeComponent();
            _rows = rows;
        }

        private void KarteKantenPanel_Load(object sender, EventArgs e)
        {
            // The rate is a fraction that is turned into a whole percentage for the caption. For
            // example, 0.08 × 100 = 8 gives "8". Convert.ToInt32 on a decimal rounds half to even,
            // so a rate of 0.085 also gives 8.
            decimal taxRate = ClinicSettings.GetTaxRate();
            ClinicSettings.TaxType taxType = ClinicSettings.GetTaxType();
            // Tax-inclusive and tax-exclusive settings differ only in the caption's leading text.
            // The percentage and the trailing text are the same in both branches.
            if (taxType == ClinicSettings.TaxType.InTax)
            {
                _taxCaption = string.Concat((string)global::g.kk.yig(), Conversions.ToString(Convert.ToInt32(taxRate * 100m)), (string)global::g.kk.yih());
            }
            else
            {
                _taxCaption = string.Concat((string)global::g.kk.yii(), Conversions.ToString(Convert.ToInt32(taxRate * 100m)), (string)global::g.kk.yih());
            }
            // Stretches the pet name label to the left edge of the first result caption, so the
            // name can use all the space up to the amounts. FitPetName measures against this
            // width.
            lbl_pet_name.Width = lbl_result1_cap.Left - lbl_pet_name.Left;
            // Labels are scaled only when the application size factor is above 1. At 1 or below,
            // the designer layout is used unchanged.
            if (EvviZo.MDIParentStart.APPSIZE > 1f)
            {
                ResizeControls();
            }
            ShowData();
        }

        private void ScaleLabel(Label label)
        {
            // Width and height are multiplied by the size factor and rounded, and the height loses
            // one more pixel. With factor 1.25, a 100×20 label becomes 125×24.
            label.Size = new Size((int)Math.Round((double)(label.Width * EvviZo.MDIParentStart.APPSIZE)), (int)Math.Round((double)(label.Height * EvviZo.MDIParentStart.APPSIZE)) - 1);
            // The font size is scaled and then reduced by half a point. A 9 pt font at factor 1.25
            // becomes 10.75 pt.
            label.Font = new Font(label.Font.FontFamily, label.Font.Size * EvviZo.MDIParentStart.APPSIZE - 0.5f);
        }

        private void lbl_result4_cap_Paint(object sender, PaintEventArgs e)
        {
            try
            {
                // sender is the caption label that raised Paint. A non-Label sender would throw
                // here, and the exception is swallowed by the catch below.
                Label label = (Label)sender;
                // The label's own text is cleared so it does not overlap the drawn caption. Text
                // is written only when it is not empty, because each write invalidates the label
                // and would trigger another paint.
                if (Operators.CompareString(label.Text, "", false) != 0)
                {
                    label.Text = "";
                }
                // A disabled label gets a dark gray brush, close to the greyed look of a disabled
                // label's own text. The one-pixel vertical offset positions the caption in the
                // label.
                if (label.Enabled)
                {
                    e.Graphics.DrawString(_taxCaption, label.Font, Brushes.Black, new PointF(0, 1));
                }
                else
                {
                    e.Graphics.DrawString(_taxCaption, label.Font, Brushes.DarkGray, new PointF(0, 1));
                }
            }
            catch (Exception)
            {
            }
        }

        private string FitPetName()
        {
            string result = "";
            try
            {
                // Names that do not end with the marker string are measured as a whole and, if too
                // wide, cut from the right by TruncateText with no suffix.
                if (!PetName.EndsWith((string)global::g.kk.yhk()))
                {
                    string text = PetName;
                    using (Graphics graphics = lbl_pet_name.CreateGraphics())
                    {
                        StringFormat format = new StringFormat();
                        Font font = lbl_pet_name.Font;
                        // The measurement uses a layout width of 1000, and the result is then
                        // compared with the label's pixel width set in the Load handler.
                        SizeF size = graphics.MeasureString(text, font, 1000, format);
                        if (size.Width > lbl_pet_name.Width)
                        {
                            result = TruncateText(text, lbl_pet_name.Width, graphics, font, "");
                        }
                        else
                        {
                            result = text;
                        }
                    }
                }
                else
                {
                    // For names with the marker ending, the name is split at the last occurrence
                    // of a separator. The part from the separator onward, with a prefix added,
                    // becomes a suffix that is kept whole while only the head is shortened.
                    int pos = PetName.LastIndexOf((string)global::g.kk.ydb());
                    // pos is -1 when the separator is missing and 0 when it starts the name. In
                    // both cases there is no head to shorten, so the full name is shown.
                    if (pos > 0)
                    {
                        string head = PetName.Substring(0, pos);
                        string tail = string.Concat((string)global::g.kk.xtr(), PetName.Substring(pos));
                        using (Graphics graphics = lbl_pet_name.CreateGraphics())
                        {
                            StringFormat format = new StringFormat();
                            Font font = lbl_pet_name.Font;
                            // The whole name, not just the head, decides whether shortening is
                            // needed. Only the head is then cut to make room for the kept suffix.
                            SizeF size = graphics.MeasureString(PetName, font, 1000, format);
                            if (size.Width > lbl_pet_name.Width)
                            {
                                result = TruncateText(head, lbl_pet_name.Width, graphics, font, tail);
                            }
                            else
                            {
                                result = PetName;
                            }
                        }
                    }
                    else
                    {
                        result = PetName;
                    }
                }
            }
            catch (Exception)
            {
            }
            // Any exception while measuring leaves result empty, so this falls back to the full
            // name. An empty PetName also comes back unchanged.
            if (Operators.CompareString(result, "", false) == 0)
            {
                result = PetName;
            }
            return result;
        }

        /// <summary>
        /// Cuts characters from the end of text, appends a marker and the suffix, and returns the
        /// first candidate narrower than maxWidth. If no candidate fits, the original text is
        /// returned without a marker.
        /// </summary>
        private string TruncateText(string text, int maxWidth, Graphics graphics, Font font, string suffix)
        {
            string result = text;
            int last = text.Length - 1;
            // Starting at i = 1, the candidate keeps length - 1 - i characters. For "abcdef", i =
            // 1 keeps "abcd", and the last pass (i = 5) keeps nothing before the marker. Text of
            // length 0 or 1 skips the loop.
            for (int i = 1; i <= last; i++)
            {
                string candidate = string.Concat(text.Substring(0, text.Length - 1 - i), (string)global::g.kk.yhj(), suffix);
                TextRenderer.DrawText(graphics, candidate, font, new Point(0, 0), Color.Black);
                Size size = TextRenderer.MeasureText(graphics, candidate, font);
                // TextRenderer measures in pixels, so the strict less-than leaves at least one
                // pixel spare inside maxWidth.
                if (size.Width < maxWidth)
                {
                    result = candidate;
                    break;
                }
            }
            return result;
        }

        /// <summary>
        /// Returns 0 when the flag column in the first row is false. Otherwise it sums, over the
        /// rows whose other flag is true, each amount minus that row's proportional share of part.
        /// It then applies the tax rule and converts to int.
        /// </summary>
        private int CalcAdjustedAmount(decimal part, decimal whole)
        {
            int result;
            if (!Conversions.ToBoolean(_rows[0][(string)global::g.kk.yhd()]))
            {
                result = 0;
            }
            else
            {
                decimal total = 0m;
                foreach (DataRow row in _rows)
                {
                    if (Conversions.ToBoolean(row[(string)global::g.kk.yhe()]))
                    {
                        decimal amount = Conversions.ToDecimal(row[(string)global::g.kk.yhc()]);
                        // The row's share of part is in proportion to its amount against whole.
                        // For example, part 300, whole 1000 and amount 500 give a share of 150, so
                        // 350 is added. When whole is 0, the share is 0 and the full amount is
                        // added.
                        decimal share = whole != 0m ? part * amount / whole : 0m;
                        total = total + (amount - share);
                    }
                }
                ClinicSettings.TaxType taxType = ClinicSettings.GetTaxType();
                if (taxType == ClinicSettings.TaxType.OutTax)
                {
                    string code = Conversions.ToString(_rows[0][(string)global::g.kk.yhf()]);
                    // Codes of one character or fewer, and null, skip the tax step. The total then
                    // goes to Convert.ToInt32 unrounded, which rounds half to even, so 350.5
                    // becomes 350.
                    if (code != null && code.Length > 1)
                    {
                        string head = code.Substring(0, 1);
                        // For these two leading characters, tax is added on the gross and the
                        // result is truncated toward zero. With a 0.1 rate, 351.5 × 1.1 = 386.65
                        // becomes 386.
                        if (Operators.CompareString(head, (string)global::g.kk.yhg(), false) == 0 || Operators.CompareString(head, (string)global::g.kk.yhh(), false) == 0)
                        {
                            total = Conversion.Fix(total * (1m + ClinicSettings.GetTaxRate()));
                        }
                        else if (Operators.CompareString(head, (string)global::g.kk.yhi(), false) == 0)
                        {
                            // The net is rounded half away from zero, and the tax part is computed
                            // separately by RoundOutTax and then added. Any other leading character leaves
                            // the total without tax.
                            total = Math.Round(total, MidpointRounding.AwayFromZero) + EvviZo.FormAccount.RoundOutTax(total * ClinicSettings.GetTaxRate());
                        }
                    }
                }
                else
                {
                    // With any tax type other than OutTax, the sum is used as is and only rounded
                    // half away from zero, so 350.5 becomes 351.
                    total = Math.Round(total, MidpointRounding.AwayFromZero);
                }
                // Convert.ToInt32 throws OverflowException for totals outside the int range. There
                // is no catch here.
                result = Convert.ToInt32(total);
            }
            return result;
        }

        /// <summary>
        /// Adds the amount column over the rows whose flag column is false, rounds half away from
        /// zero (2.5 becomes 3) and returns an int. An empty array gives 0, and a null array
        /// throws.
        /// </summary>
        private int SumAmount()
        {
            decimal total = 0m;
            foreach (DataRow row in _rows)
            {
                if (!Conversions.ToBoolean(row[(string)global::g.kk.yhb()]))
                {
                    total = total + Conversions.ToDecimal(row[(string)global::g.kk.yhc()]);
                }
            }
            total = Math.Round(total, MidpointRounding.AwayFromZero);
            return Convert.ToInt32(total);
        }

        /// <summary>
        /// Reads the ID from the first row. Any failure, including a null or empty row array or a
        /// value that cannot be converted, is caught and gives -1.
        /// </summary>
        internal int KarteId
        {
            get
            {
                int id = -1;
                try
                {
                    id = Conversions.ToInteger(_rows[0][(string)global::g.kk.yha()]);
                }
                catch (Exception)
                {
                }
                return id;
            }
        }
    }
}
