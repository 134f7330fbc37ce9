/*
 * Fills a report template from one data row and hands the filled report back. The method loads the
 * template from a file and reads the row's columns into local strings. It then normalises those
 * strings: nulls become empty, two numeric columns are blanked when zero, and several texts lose
 * wrapping parentheses and a fixed sentinel value. Finally it writes the strings into named fields
 * of the template's Detail section. A middle block of numbered field slots is filled in the order
 * given by NyoExamItems, with each recognised item choosing which values, fixed label, width and
 * alignment its slot gets.
 */
using C1.C1Excel;
using C1.C1Report;
using g;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Data;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace EvviZo
{
	public partial class FormConsultHistory : Form
	{
        /// <summary>
        /// Returns a freshly loaded report whose detail section is filled from row, which is only
        /// read and never changed. The row must contain every column read below, because DataRow's
        /// string indexer throws ArgumentException for an unknown column. The template must also
        /// define every field name written below.
        /// </summary>
        private C1Report CreateHistoryReport(string reportPath, DataRow row)
        {
            // A new report object per call means the field widths, alignments, colours and
            // visibility changed below never carry over into the next printout.
            C1Report report = new C1Report();
            // C1Report.Load takes a file name and the name of a report definition inside that
            // file, so reportPath must point to a file that contains the definition named by the
            // second argument.
            report.Load(reportPath, (string)kk.amlz());
            string text = Conversions.ToString(row[(string)kk.ahbi()]);
            string text2;
            // This is a tri-state column: DBNull leaves the text blank, and true and false each
            // pick their own fixed label. The DBNull test comes first because
            // Conversions.ToBoolean is only meant for real values; a numeric 0 reads as false and
            // any non-zero number as true.
            if (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[(string)kk.acnd()])))
            {
                text2 = "";
            }
            else if (Conversions.ToBoolean(row[(string)kk.acnd()]))
            {
                text2 = (string)kk.alzg();
            }
            else
            {
                text2 = (string)kk.alzf();
            }
            string text3;
            // From here on most columns follow the same pattern: DBNull becomes an empty string so
            // the report prints a blank field, and any other value is converted with
            // Conversions.ToString.
            if (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[(string)kk.aoxr()])))
            {
                text3 = "";
            }
            else
            {
                text3 = Conversions.ToString(row[(string)kk.aoxr()]);
            }
            string text4;
            if (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[(string)kk.aoxs()])))
            {
                text4 = "";
            }
            else
            {
                text4 = Conversions.ToString(row[(string)kk.aoxs()]);
            }
            // Unlike the plain text columns, a null here takes a fixed fallback string instead of
            // "". That fallback is what the decimal test on the next step parses, so it has to be
            // numeric text.
            string text5;
            if (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[(string)kk.aoxt()])))
            {
                text5 = (string)kk.ylh();
            }
            else
            {
                text5 = Conversions.ToString(row[(string)kk.aoxt()]);
            }
            // Zero is printed as a blank rather than as a number: "0" or "0.00" parse to 0m and
            // clear the text, while "12.5" is kept exactly as written. A non-numeric string makes
            // Conversions.ToDecimal throw InvalidCastException, so this column must hold numbers.
            if (Conversions.ToDecimal(text5) == 0m)
            {
                text5 = "";
            }
            // text6 through text28 are used only by the NyoExamItems loop below. Most of them come
            // in pairs, a value followed by a note text, such as text6 with text7 and text8 with
            // text9; text16 stands alone and has no note.
            string text6;
            if (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[(string)kk.acrn()])))
            {
                text6 = "";
            }
            else
            {
                text6 = Conversions.ToString(row[(string)kk.acrn()]);
            }
            // Like the other note texts read in this block, text7 may arrive wrapped in
            // parentheses; the parentheses are removed only after every column has been read.
            string text7;
            if (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[(string)kk.aoxu()])))
            {
                text7 = "";
            }
            else
            {
                text7 = Conversions.ToString(row[(string)kk.aoxu()]);
            }
            string text8;
            if (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[(string)kk.acrm()])))
            {
                text8 = "";
            }
            else
            {
                text8 = Conversions.ToString(row[(string)kk.acrm()]);
            }
            string text9;
            if (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[(string)kk.aoxv()])))
            {
                text9 = "";
            }
            else
            {
                text9 = Conversions.ToString(row[(string)kk.aoxv()]);
            }
            string text10;
            if (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[(string)kk.acrs()])))
            {
                text10 = "";
            }
            else
            {
                text10 = Conversions.ToString(row[(string)kk.acrs()]);
            }
            string text11;
            if (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[(string)kk.acrq()])))
            {
                text11 = "";
            }
            else
            {
                text11 = Conversions.ToString(row[(string)kk.acrq()]);
            }
            string text12;
            if (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[(string)kk.acrk()])))
            {
                text12 = "";
            }
            else
            {
                text12 = Conversions.ToString(row[(string)kk.acrk()]);
            }
            string text13;
            if (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[(string)kk.aoxw()])))
            {
                text13 = "";
            }
            else
            {
                text13 = Conversions.ToString(row[(string)kk.aoxw()]);
            }
            string text14;
            if (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[(string)kk.acru()])))
            {
                text14 = "";
            }
            else
            {
                text14 = Conversions.ToString(row[(string)kk.acru()]);
            }
            string text15;
            if (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[(string)kk.acrt()])))
            {
                text15 = "";
            }
            else
            {
                text15 = Conversions.ToString(row[(string)kk.acrt()]);
            }
            // This second numeric column is handled like the one above: a null takes the numeric
            // fallback and a zero is blanked next, so it reaches the report either as a non-zero
            // number or as an empty field.
            string text16;
            if (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[(string)kk.aoxx()])))
            {
                text16 = (string)kk.ylh();
            }
            else
            {
                text16 = Conversions.ToString(row[(string)kk.aoxx()]);
            }
            if (Conversions.ToDecimal(text16) == 0m)
            {
                text16 = "";
            }
            string text17;
            if (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[(string)kk.acrh()])))
            {
                text17 = "";
            }
            else
            {
                text17 = Conversions.ToString(row[(string)kk.acrh()]);
            }
            string text18;
            if (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[(string)kk.aoxy()])))
            {
                text18 = "";
            }
            else
            {
                text18 = Conversions.ToString(row[(string)kk.aoxy()]);
            }
            string text19;
            if (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[(string)kk.acrj()])))
            {
                text19 = "";
            }
            else
            {
                text19 = Conversions.ToString(row[(string)kk.acrj()]);
            }
            string text20;
            if (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[(string)kk.aoxz()])))
            {
                text20 = "";
            }
            else
            {
                text20 = Conversions.ToString(row[(string)kk.aoxz()]);
            }
            string text21;
            if (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[(string)kk.acro()])))
            {
                text21 = "";
            }
            else
            {
                text21 = Conversions.ToString(row[(string)kk.acro()]);
            }
            string text22;
            if (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[(string)kk.aoya()])))
            {
                text22 = "";
            }
            else
            {
                text22 = Conversions.ToString(row[(string)kk.aoya()]);
            }
            string text23;
            if (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[(string)kk.acrp()])))
            {
                text23 = "";
            }
            else
            {
                text23 = Conversions.ToString(row[(string)kk.acrp()]);
            }
            string text24;
            if (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[(string)kk.aoyb()])))
            {
                text24 = "";
            }
            else
            {
                text24 = Conversions.ToString(row[(string)kk.aoyb()]);
            }
            string text25;
            if (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[(string)kk.acrw()])))
            {
                text25 = "";
            }
            else
            {
                text25 = Conversions.ToString(row[(string)kk.acrw()]);
            }
            string text26;
            if (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[(string)kk.acrv()])))
            {
                text26 = "";
            }
            else
            {
                text26 = Conversions.ToString(row[(string)kk.acrv()]);
            }
            string text27;
            if (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[(string)kk.acrl()])))
            {
                text27 = "";
            }
            else
            {
                text27 = Conversions.ToString(row[(string)kk.acrl()]);
            }
            string text28;
            if (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[(string)kk.aoyc()])))
            {
                text28 = "";
            }
            else
            {
                text28 = Conversions.ToString(row[(string)kk.aoyc()]);
            }
            // text29 to text41 take no part in the loop; they go straight into fixed fields after
            // it, without any trimming or sentinel checks.
            string text29;
            if (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[(string)kk.acud()])))
            {
                text29 = "";
            }
            else
            {
                text29 = Conversions.ToString(row[(string)kk.acud()]);
            }
            string text30;
            if (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[(string)kk.aoyd()])))
            {
                text30 = "";
            }
            else
            {
                text30 = Conversions.ToString(row[(string)kk.aoyd()]);
            }
            string text31;
            if (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[(string)kk.aoye()])))
            {
                text31 = "";
            }
            else
            {
                text31 = Conversions.ToString(row[(string)kk.aoye()]);
            }
            string text32;
            if (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[(string)kk.aoyf()])))
            {
                text32 = "";
            }
            else
            {
                text32 = Conversions.ToString(row[(string)kk.aoyf()]);
            }
            string text33;
            if (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[(string)kk.aoyg()])))
            {
                text33 = "";
            }
            else
            {
                text33 = Conversions.ToString(row[(string)kk.aoyg()]);
            }
            string text34;
            if (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[(string)kk.acrd()])))
            {
                text34 = "";
            }
            else
            {
                text34 = Conversions.ToString(row[(string)kk.acrd()]);
            }
            string text35;
            if (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[(string)kk.aoyh()])))
            {
                text35 = "";
            }
            else
            {
                text35 = Conversions.ToString(row[(string)kk.aoyh()]);
            }
            string text36;
            if (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[(string)kk.aoyi()])))
            {
                text36 = "";
            }
            else
            {
                text36 = Conversions.ToString(row[(string)kk.aoyi()]);
            }
            string text37;
            if (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[(string)kk.aoyj()])))
            {
                text37 = "";
            }
            else
            {
                text37 = Conversions.ToString(row[(string)kk.aoyj()]);
            }
            string text38;
            if (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[(string)kk.aoyk()])))
            {
                text38 = "";
            }
            else
            {
                text38 = Conversions.ToString(row[(string)kk.aoyk()]);
            }
            string text39;
            if (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[(string)kk.aoyl()])))
            {
                text39 = "";
            }
            else
            {
                text39 = Conversions.ToString(row[(string)kk.aoyl()]);
            }
            string text40;
            if (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[(string)kk.acrf()])))
            {
                text40 = "";
            }
            else
            {
                text40 = Conversions.ToString(row[(string)kk.acrf()]);
            }
            string text41;
            if (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[(string)kk.aoym()])))
            {
                text41 = "";
            }
            else
            {
                text41 = Conversions.ToString(row[(string)kk.aoym()]);
            }
            // Strips wrapping parentheses from the note texts of the loop pairs. TrimStart and
            // TrimEnd remove every leading '(' and every trailing ')', so both "(12)" and "((12))"
            // become "12". Parentheses inside the text stay, so "a(b)c" is unchanged.
            text7 = text7.TrimStart(new char[]
			{
				'('
			});
            text7 = text7.TrimEnd(new char[]
			{
				')'
			});
            text9 = text9.TrimStart(new char[]
			{
				'('
			});
            text9 = text9.TrimEnd(new char[]
			{
				')'
			});
            text13 = text13.TrimStart(new char[]
			{
				'('
			});
            text13 = text13.TrimEnd(new char[]
			{
				')'
			});
            text18 = text18.TrimStart(new char[]
			{
				'('
			});
            text18 = text18.TrimEnd(new char[]
			{
				')'
			});
            text20 = text20.TrimStart(new char[]
			{
				'('
			});
            text20 = text20.TrimEnd(new char[]
			{
				')'
			});
            text22 = text22.TrimStart(new char[]
			{
				'('
			});
            text22 = text22.TrimEnd(new char[]
			{
				')'
			});
            text24 = text24.TrimStart(new char[]
			{
				'('
			});
            text24 = text24.TrimEnd(new char[]
			{
				')'
			});
            // text28 alone is also trimmed of whitespace, and only after the parentheses are
            // removed. So "( x )" becomes "x", but " (x) " keeps its parentheses because the outer
            // spaces shield them, ending as "(x)".
            text28 = text28.TrimStart(new char[]
			{
				'('
			});
            text28 = text28.TrimEnd(new char[]
			{
				')'
			}).Trim();
            // After trimming, any note text equal to one fixed sentinel is cleared so the report
            // prints nothing for it. CompareString with false does a case-sensitive binary
            // comparison, so a differently cased value is not cleared. The trimming has to come
            // first; otherwise a parenthesised sentinel would not match.
            if (Operators.CompareString(text7, (string)kk.aoov(), false) == 0)
            {
                text7 = "";
            }
            if (Operators.CompareString(text9, (string)kk.aoov(), false) == 0)
            {
                text9 = "";
            }
            if (Operators.CompareString(text13, (string)kk.aoov(), false) == 0)
            {
                text13 = "";
            }
            if (Operators.CompareString(text18, (string)kk.aoov(), false) == 0)
            {
                text18 = "";
            }
            if (Operators.CompareString(text20, (string)kk.aoov(), false) == 0)
            {
                text20 = "";
            }
            if (Operators.CompareString(text22, (string)kk.aoov(), false) == 0)
            {
                text22 = "";
            }
            if (Operators.CompareString(text24, (string)kk.aoov(), false) == 0)
            {
                text24 = "";
            }
            if (Operators.CompareString(text28, (string)kk.aoov(), false) == 0)
            {
                text28 = "";
            }
            // This check runs after the sentinel check. A text28 equal to a second fixed value is
            // replaced by a third fixed string rather than blanked.
            if (Operators.CompareString(text28, (string)kk.aoyn(), false) == 0)
            {
                text28 = (string)kk.aoyo();
            }
            // Only the Detail section is filled; any other sections keep whatever the template
            // defines.
            Section section = report.Sections[SectionTypeEnum.Detail];
            // These fixed fields take the tri-state label and the next three converted values.
            // text5 has already been blanked here if it was zero.
            section.Fields[(string)kk.aowk()].Text = text2;
            section.Fields[(string)kk.aoyp()].Text = text3;
            section.Fields[(string)kk.aoyq()].Text = text4;
            section.Fields[(string)kk.aoyr()].Text = text5;
            // Each entry of NyoExamItems fills the numbered field set with suffix i + 1. For example,
            // NyoExamItems[0] fills the fields ending in "1" and NyoExamItems[2] fills those ending in "3". The
            // template needs numbered fields for every index up to NyoExamItems.Count. If NyoExamItems is empty, no
            // slot is touched.
            int startIndex = 0;
            int endIndex = NyoExamItems.Count - 1;
            for (int i = startIndex; i <= endIndex; i++)
            {
                // Each slot's value field is reset to width 750 and right-bottom alignment before
                // the branches run. Branches that need a wider or middle-aligned field override
                // these settings afterwards, so this reset must stay ahead of them.
                section.Fields[(string)kk.aoys() + Conversions.ToString(i + 1)].Width = 750;
                section.Fields[(string)kk.aoys() + Conversions.ToString(i + 1)].Align = FieldAlignEnum.RightBottom;
                // Items are matched by exact, case-sensitive equality against a fixed set of
                // names. An item that matches none of them keeps the template's text in its label,
                // value, marker and note fields; only the width and alignment set above change.
                string itemName = NyoExamItems[i];
                if (Operators.CompareString(itemName, (string)kk.aalk(), false) == 0)
                {
                    // A typical branch writes four fields for slot i + 1: a fixed label into the
                    // ydh-prefixed field, the value into the aoys-prefixed field, a fixed marker
                    // text into the aoyu-prefixed field, and the unwrapped note into the
                    // aowk-prefixed field.
                    section.Fields[(string)kk.ydh() + Conversions.ToString(i + 1)].Text = (string)kk.aoyt();
                    section.Fields[(string)kk.aoys() + Conversions.ToString(i + 1)].Text = text6;
                    section.Fields[(string)kk.aoyu() + Conversions.ToString(i + 1)].Text = (string)kk.aoyv();
                    // The marker's visibility follows the value: an empty text6 hides the marker,
                    // so no fixed text prints beside a blank value. text7 is still written either
                    // way, so a note can appear without a value.
                    section.Fields[(string)kk.aoyu() + Conversions.ToString(i + 1)].Visible = !(Operators.CompareString(text6, "", false) == 0);
                    section.Fields[(string)kk.aowk() + Conversions.ToString(i + 1)].Text = text7;
                }
                else if (Operators.CompareString(itemName, (string)kk.aall(), false) == 0)
                {
                    section.Fields[(string)kk.ydh() + Conversions.ToString(i + 1)].Text = (string)kk.aoyw();
                    section.Fields[(string)kk.aoys() + Conversions.ToString(i + 1)].Text = text8;
                    section.Fields[(string)kk.aoyu() + Conversions.ToString(i + 1)].Text = (string)kk.aoyv();
                    section.Fields[(string)kk.aoyu() + Conversions.ToString(i + 1)].Visible = !(Operators.CompareString(text8, "", false) == 0);
                    section.Fields[(string)kk.aowk() + Conversions.ToString(i + 1)].Text = text9;
                }
                else if (Operators.CompareString(itemName, (string)kk.aalm(), false) == 0)
                {
                    section.Fields[(string)kk.ydh() + Conversions.ToString(i + 1)].Text = (string)kk.aoyx();
                    section.Fields[(string)kk.aoys() + Conversions.ToString(i + 1)].Text = text10;
                    section.Fields[(string)kk.aoyu() + Conversions.ToString(i + 1)].Text = (string)kk.aoyv();
                    section.Fields[(string)kk.aoyu() + Conversions.ToString(i + 1)].Visible = !(Operators.CompareString(text10, "", false) == 0);
                    section.Fields[(string)kk.aowk() + Conversions.ToString(i + 1)].Text = text11;
                }
                else if (Operators.CompareString(itemName, (string)kk.aaln(), false) == 0)
                {
                    section.Fields[(string)kk.ydh() + Conversions.ToString(i + 1)].Text = (string)kk.aoyy();
                    section.Fields[(string)kk.aoys() + Conversions.ToString(i + 1)].Text = text12;
                    section.Fields[(string)kk.aoyu() + Conversions.ToString(i + 1)].Text = (string)kk.aoyv();
                    section.Fields[(string)kk.aoyu() + Conversions.ToString(i + 1)].Visible = !(Operators.CompareString(text12, "", false) == 0);
                    section.Fields[(string)kk.aowk() + Conversions.ToString(i + 1)].Text = text13;
                }
                else if (Operators.CompareString(itemName, (string)kk.aalo(), false) == 0)
                {
                    section.Fields[(string)kk.ydh() + Conversions.ToString(i + 1)].Text = (string)kk.aoyz();
                    section.Fields[(string)kk.aoys() + Conversions.ToString(i + 1)].Text = text14;
                    section.Fields[(string)kk.aoyu() + Conversions.ToString(i + 1)].Text = (string)kk.aoyv();
                    section.Fields[(string)kk.aoyu() + Conversions.ToString(i + 1)].Visible = !(Operators.CompareString(text14, "", false) == 0);
                    section.Fields[(string)kk.aowk() + Conversions.ToString(i + 1)].Text = text15;
                }
                else if (Operators.CompareString(itemName, (string)kk.aalp(), false) == 0)
                {
                    // This branch breaks the pattern. It shows text16, the zero-blanked numeric
                    // column, in a 3400-wide white field aligned right-middle. It also hides the
                    // marker and clears the note, because text16 has no companion text.
                    section.Fields[(string)kk.ydh() + Conversions.ToString(i + 1)].Text = (string)kk.aoza();
                    section.Fields[(string)kk.aoys() + Conversions.ToString(i + 1)].Text = text16;
                    section.Fields[(string)kk.aoys() + Conversions.ToString(i + 1)].Width = 3400;
                    section.Fields[(string)kk.aoys() + Conversions.ToString(i + 1)].BackColor = Color.White;
                    section.Fields[(string)kk.aoys() + Conversions.ToString(i + 1)].Align = FieldAlignEnum.RightMiddle;
                    section.Fields[(string)kk.aoyu() + Conversions.ToString(i + 1)].Visible = false;
                    section.Fields[(string)kk.aowk() + Conversions.ToString(i + 1)].Text = "";
                }
                else if (Operators.CompareString(itemName, (string)kk.aalq(), false) == 0)
                {
                    section.Fields[(string)kk.ydh() + Conversions.ToString(i + 1)].Text = (string)kk.aozb();
                    section.Fields[(string)kk.aoys() + Conversions.ToString(i + 1)].Text = text17;
                    section.Fields[(string)kk.aoyu() + Conversions.ToString(i + 1)].Text = (string)kk.aoyv();
                    section.Fields[(string)kk.aoyu() + Conversions.ToString(i + 1)].Visible = !(Operators.CompareString(text17, "", false) == 0);
                    section.Fields[(string)kk.aowk() + Conversions.ToString(i + 1)].Text = text18;
                }
                else if (Operators.CompareString(itemName, (string)kk.aalr(), false) == 0)
                {
                    section.Fields[(string)kk.ydh() + Conversions.ToString(i + 1)].Text = (string)kk.aozc();
                    section.Fields[(string)kk.aoys() + Conversions.ToString(i + 1)].Text = text19;
                    section.Fields[(string)kk.aoyu() + Conversions.ToString(i + 1)].Text = (string)kk.aoyv();
                    section.Fields[(string)kk.aoyu() + Conversions.ToString(i + 1)].Visible = !(Operators.CompareString(text19, "", false) == 0);
                    section.Fields[(string)kk.aowk() + Conversions.ToString(i + 1)].Text = text20;
                }
                else if (Operators.CompareString(itemName, (string)kk.aals(), false) == 0)
                {
                    // Like the text25 branch below, this one widens the value field to 1400,
                    // aligns it right-middle and hides the marker whatever the value is, yet still
                    // writes its note text, text22.
                    section.Fields[(string)kk.ydh() + Conversions.ToString(i + 1)].Text = (string)kk.aozd();
                    section.Fields[(string)kk.aoys() + Conversions.ToString(i + 1)].Text = text21;
                    section.Fields[(string)kk.aoys() + Conversions.ToString(i + 1)].Width = 1400;
                    section.Fields[(string)kk.aoys() + Conversions.ToString(i + 1)].Align = FieldAlignEnum.RightMiddle;
                    section.Fields[(string)kk.aoyu() + Conversions.ToString(i + 1)].Visible = false;
                    section.Fields[(string)kk.aowk() + Conversions.ToString(i + 1)].Text = text22;
                }
                else if (Operators.CompareString(itemName, (string)kk.aalt(), false) == 0)
                {
                    section.Fields[(string)kk.ydh() + Conversions.ToString(i + 1)].Text = (string)kk.aoze();
                    section.Fields[(string)kk.aoys() + Conversions.ToString(i + 1)].Text = text23;
                    // This is the only branch whose marker field gets a different fixed text from
                    // the others; its visibility still depends on whether text23 is empty.
                    section.Fields[(string)kk.aoyu() + Conversions.ToString(i + 1)].Text = (string)kk.aozf();
                    section.Fields[(string)kk.aoyu() + Conversions.ToString(i + 1)].Visible = !(Operators.CompareString(text23, "", false) == 0);
                    section.Fields[(string)kk.aowk() + Conversions.ToString(i + 1)].Text = text24;
                }
                else if (Operators.CompareString(itemName, (string)kk.aalu(), false) == 0)
                {
                    // Here the matched item name itself is reused as the label text, instead of a
                    // separate label string.
                    section.Fields[(string)kk.ydh() + Conversions.ToString(i + 1)].Text = (string)kk.aalu();
                    section.Fields[(string)kk.aoys() + Conversions.ToString(i + 1)].Text = text25;
                    section.Fields[(string)kk.aoys() + Conversions.ToString(i + 1)].Width = 1400;
                    section.Fields[(string)kk.aoys() + Conversions.ToString(i + 1)].Align = FieldAlignEnum.RightMiddle;
                    section.Fields[(string)kk.aoyu() + Conversions.ToString(i + 1)].Visible = false;
                    section.Fields[(string)kk.aowk() + Conversions.ToString(i + 1)].Text = text26;
                }
                else if (Operators.CompareString(itemName, (string)kk.aalv(), false) == 0)
                {
                    // This is the last recognised item. Its note, text28, is the one that was also
                    // whitespace-trimmed and may have been replaced by the second fixed value
                    // above.
                    section.Fields[(string)kk.ydh() + Conversions.ToString(i + 1)].Text = (string)kk.aozg();
                    section.Fields[(string)kk.aoys() + Conversions.ToString(i + 1)].Text = text27;
                    section.Fields[(string)kk.aoyu() + Conversions.ToString(i + 1)].Text = (string)kk.aoyv();
                    section.Fields[(string)kk.aoyu() + Conversions.ToString(i + 1)].Visible = !(Operators.CompareString(text27, "", false) == 0);
                    section.Fields[(string)kk.aowk() + Conversions.ToString(i + 1)].Text = text28;
                }
            }
            // After the loop, the remaining columns are written in interleaved order: text29 then
            // text35, text30 then text36, and so on up to text34 then text40. Each consecutive
            // pair of fields therefore gets textN and textN+6.
            section.Fields[(string)kk.aozh()].Text = text29;
            section.Fields[(string)kk.aozi()].Text = text35;
            section.Fields[(string)kk.aozj()].Text = text30;
            section.Fields[(string)kk.aozk()].Text = text36;
            section.Fields[(string)kk.aozl()].Text = text31;
            section.Fields[(string)kk.aozm()].Text = text37;
            section.Fields[(string)kk.aozn()].Text = text32;
            section.Fields[(string)kk.aozo()].Text = text38;
            section.Fields[(string)kk.aozp()].Text = text33;
            section.Fields[(string)kk.aozq()].Text = text39;
            section.Fields[(string)kk.aozr()].Text = text34;
            section.Fields[(string)kk.aozs()].Text = text40;
            // text41 goes to a single fixed field of its own, outside the numbered slots.
            section.Fields[(string)kk.aoxb()].Text = text41;
            // This only clears the local reference; the field values stay set inside report.
            section = null;
            // The report is returned filled but not rendered; the caller owns it from here and
            // decides how to preview, print or export it.
            return report;
        }
	}
}
