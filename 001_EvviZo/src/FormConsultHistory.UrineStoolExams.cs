/*
 * Builds insert and update statement text for the TBL_NYO_EXAM, TBL_BEN_EXAM and TBL_COMMENT
 * records, and handles the related click and dialog-closing events on the consultation history
 * form. Each builder joins fixed pieces and record values in a StringBuilder. Text values go
 * through EscapeLiteral, booleans are written as 1 or 0, and the current time is stamped in one
 * shared format. The click handlers run the license check first and then read the record index
 * from the sender's Tag. The closing handler acts only for dialogs that report a registered
 * record.
 */
using System;
using System.Data;
using System.Diagnostics;
using System.Windows.Forms;
using System.Text;

using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

using C1.Win.C1FlexGrid;
using C1.C1Excel;



namespace EvviZo
{
	public partial class FormConsultHistory : Form
	{

		/// <summary>
		/// DBNull maps straight to an empty string without calling EscapeLiteral; any other value
		/// is converted with Conversions.ToString and then escaped.
		/// </summary>
		private static string fieldText(DataRow DR, string key)
		{
			return Information.IsDBNull(DR[key]) ? "" : EscapeLiteral(Conversions.ToString(DR[key]));
		}

		/// <summary>
		/// Builds insert text for TBL_NYO_EXAM from one DataRow. Each value is read from the row by
		/// a string key and follows its own leading piece, so the order of the Append calls fixes
		/// the order of the values in the result.
		/// </summary>
		private string insertSqlOfExam(DataRow DR)
		{
			//EXAM
			StringBuilder stb = new StringBuilder();
			stb.Append((string)g.kk.yyj() + w.ac.TBL_NYO_EXAM + (string)g.kk.absj());

			// These two columns are appended as converted text without going through fieldText, so
			// they get neither the DBNull check nor EscapeLiteral.
			stb.Append((string)g.kk.aphh() + Conversions.ToString(DR[(string)g.kk.aoxr()]) + (string)g.kk.ydw());
			stb.Append((string)g.kk.aphi() + Conversions.ToString(DR[(string)g.kk.aoxs()]) + (string)g.kk.ydw());
			// A numeric column is written unquoted only when Versioned.IsNumeric accepts it;
			// DBNull or non-numeric text is replaced by a fixed fallback piece, so "12.5" is kept
			// but "" falls back.
			stb.Append((string)g.kk.aphj() + (Versioned.IsNumeric(DR[(string)g.kk.aoxt()]) ? Conversions.ToString(DR[(string)g.kk.aoxt()]) : (string)g.kk.ylh()));
			stb.Append((string)g.kk.aphk() + (Versioned.IsNumeric(DR[(string)g.kk.aoxx()]) ? Conversions.ToString(DR[(string)g.kk.aoxx()]) : (string)g.kk.ylh()));

			stb.Append((string)g.kk.aphl() + fieldText(DR, (string)g.kk.aoxy()) + (string)g.kk.ydw());
			stb.Append((string)g.kk.aphm() + fieldText(DR, (string)g.kk.aoxz()) + (string)g.kk.ydw());
			stb.Append((string)g.kk.aphn() + fieldText(DR, (string)g.kk.aoxw()) + (string)g.kk.ydw());
			stb.Append((string)g.kk.apho() + fieldText(DR, (string)g.kk.aoyc()) + (string)g.kk.ydw());
			stb.Append((string)g.kk.aphp() + fieldText(DR, (string)g.kk.aoxv()) + (string)g.kk.ydw());
			stb.Append((string)g.kk.aphq() + fieldText(DR, (string)g.kk.aoxu()) + (string)g.kk.ydw());
			stb.Append((string)g.kk.aphr() + fieldText(DR, (string)g.kk.aoya()) + (string)g.kk.ydw());
			stb.Append((string)g.kk.aphs() + fieldText(DR, (string)g.kk.aoyb()) + (string)g.kk.ydw());
			stb.Append((string)g.kk.apht() + fieldText(DR, (string)g.kk.aoym()) + (string)g.kk.ydw());

			// This is a three-way flag: DBNull gives a fixed piece, otherwise
			// Conversions.ToBoolean maps true to "1" and false to "0", and a value that cannot
			// convert to Boolean throws.
			stb.Append((string)g.kk.aphu() + (Information.IsDBNull(DR[(string)g.kk.acnd()]) ? (string)g.kk.absg() : (Conversions.ToBoolean(DR[(string)g.kk.acnd()]) ? "1" : "0")));

			stb.Append((string)g.kk.aphv() + fieldText(DR, (string)g.kk.acud()) + (string)g.kk.ydw());
			stb.Append((string)g.kk.aphw() + fieldText(DR, (string)g.kk.aoyd()) + (string)g.kk.ydw());
			stb.Append((string)g.kk.aphx() + fieldText(DR, (string)g.kk.aoye()) + (string)g.kk.ydw());
			stb.Append((string)g.kk.aphy() + fieldText(DR, (string)g.kk.aoyf()) + (string)g.kk.ydw());
			stb.Append((string)g.kk.aphz() + fieldText(DR, (string)g.kk.aoyg()) + (string)g.kk.ydw());
			stb.Append((string)g.kk.apia() + fieldText(DR, (string)g.kk.aoyh()) + (string)g.kk.ydw());
			stb.Append((string)g.kk.apib() + fieldText(DR, (string)g.kk.aoyi()) + (string)g.kk.ydw());
			stb.Append((string)g.kk.apic() + fieldText(DR, (string)g.kk.aoyj()) + (string)g.kk.ydw());
			stb.Append((string)g.kk.apid() + fieldText(DR, (string)g.kk.aoyk()) + (string)g.kk.ydw());
			stb.Append((string)g.kk.apie() + fieldText(DR, (string)g.kk.aoyl()) + (string)g.kk.ydw());

			// The time comes from the clock when the text is built, not from the row, so building
			// the same row twice gives different text.
			stb.Append((string)g.kk.apif() + DateTime.Now.ToString((string)g.kk.zfl()) + (string)g.kk.ydw());

			stb.Append((string)g.kk.apig() + fieldText(DR, (string)g.kk.acrd()) + (string)g.kk.ydw());
			stb.Append((string)g.kk.apih() + fieldText(DR, (string)g.kk.acrf()) + (string)g.kk.ydw());
			stb.Append((string)g.kk.apii() + fieldText(DR, (string)g.kk.acrh()) + (string)g.kk.ydw());
			stb.Append((string)g.kk.apij() + fieldText(DR, (string)g.kk.acrj()) + (string)g.kk.ydw());
			stb.Append((string)g.kk.apik() + fieldText(DR, (string)g.kk.acrk()) + (string)g.kk.ydw());
			stb.Append((string)g.kk.apil() + fieldText(DR, (string)g.kk.acrl()) + (string)g.kk.ydw());
			stb.Append((string)g.kk.apim() + fieldText(DR, (string)g.kk.acrm()) + (string)g.kk.ydw());
			stb.Append((string)g.kk.apin() + fieldText(DR, (string)g.kk.acrn()) + (string)g.kk.ydw());
			stb.Append((string)g.kk.apio() + fieldText(DR, (string)g.kk.acro()) + (string)g.kk.ydw());
			stb.Append((string)g.kk.apip() + fieldText(DR, (string)g.kk.acrp()) + (string)g.kk.ydw());
			stb.Append((string)g.kk.apiq() + fieldText(DR, (string)g.kk.acrq()) + (string)g.kk.ydw());
			stb.Append((string)g.kk.apir() + fieldText(DR, (string)g.kk.acrs()) + (string)g.kk.ydw());
			stb.Append((string)g.kk.apis() + fieldText(DR, (string)g.kk.acrt()) + (string)g.kk.ydw());
			stb.Append((string)g.kk.apit() + fieldText(DR, (string)g.kk.acru()) + (string)g.kk.ydw());
			stb.Append((string)g.kk.apiu() + fieldText(DR, (string)g.kk.acrv()) + (string)g.kk.ydw());
			stb.Append((string)g.kk.apiv() + fieldText(DR, (string)g.kk.acrw()) + (string)g.kk.ydw());

			// The last column is appended raw after its piece, and a closing piece then ends the
			// text.
			stb.Append((string)g.kk.anyf() + Conversions.ToString(DR[(string)g.kk.anqx()]));
			stb.Append((string)g.kk.yqa());
			string ret = stb.ToString();
			return ret;
		}


		private void printNyoCertificate_Click(object sender, EventArgs e)
		{
			// The license check runs first; if it fails, the handler returns before reading the
			// Tag or opening any dialog.
			if (!w.EtcFunction.CheckLicense(true))
				return;//====================================>>>
			// The exam index comes from the clicked control's Tag; Convert.ToInt32 turns a null
			// Tag into 0 and throws on text that is not an integer.
			int iIdx = Convert.ToInt32(((Control)sender).Tag);

			// Passing 0 here and 1 in printBenCertificate_Click is the only difference between the
			// two print handlers. The dialog is shown modally with this form as its owner.
			DialogPrintSettingCertiNyoBen frm = new DialogPrintSettingCertiNyoBen(0, iIdx);
			frm.ShowDialog(this);
		}

		/// <summary>
		/// Runs as an add/edit dialog closes. Nothing happens unless the dialog reports
		/// is_registered and getGABenRowIdx returns a row index other than -1.
		/// </summary>
		private void DialogBenExamAddEdit_Closing(object sender, FormClosingEventArgs e)
		{
			DialogBenExamAddEdit dlg = (DialogBenExamAddEdit)sender;

			if (dlg.is_registered)
			{
				int iRowInd = getGABenRowIdx(dlg);

				if (iRowInd != -1)
				{
					if (dlg.ShowSavedRecord)
					{
						// The dialog is hidden first, so displayBenCurrent shows the saved record
						// with the dialog already off screen.
						dlg.Visible = false;
						displayBenCurrent(iRowInd);
					}

					// ReleaseDialog is reached only when a row index was found, whether or not the
					// saved record was redisplayed.
					w.EtcFunction.ReleaseDialog(dlg);
				}
			}
		}


		// build update SQL
		private string updateSqlOfBenExam(int idx, DataSet_BenExam ds)
		{
			// One timestamp is taken and stored in ds.ben_update, so the caller's dataset holds
			// the same value that is written at the end of the text.
			DateTime dt = DateTime.Now;
			ds.ben_update = dt.ToString((string)g.kk.zfl());

			StringBuilder sb = new StringBuilder();
			sb.Append((string)g.kk.zej() + w.ac.TBL_BEN_EXAM);
			sb.Append((string)g.kk.amty());
			sb.Append((string)g.kk.amtz());
			sb.Append((string)g.kk.amua());
			sb.Append((string)g.kk.amub());
			sb.Append((string)g.kk.amuc());
			sb.Append((string)g.kk.amud());
			sb.Append((string)g.kk.amue());
			sb.Append((string)g.kk.amuf());
			sb.Append((string)g.kk.amug());
			sb.Append((string)g.kk.amuh());
			sb.Append((string)g.kk.amui());
			sb.Append((string)g.kk.amuj());
			sb.Append((string)g.kk.zfh());
			// The row index is appended as a plain integer, without quotes or escaping.
			sb.Append(idx);

			sb.Append((string)g.kk.zfi() + EscapeLiteral(ds.parasite_1) + (string)g.kk.ydw());
			sb.Append((string)g.kk.zfi() + EscapeLiteral(ds.parasite_2) + (string)g.kk.ydw());
			sb.Append((string)g.kk.zfi() + EscapeLiteral(ds.digest) + (string)g.kk.ydw());
			sb.Append((string)g.kk.zfi() + EscapeLiteral(ds.ent_bact) + (string)g.kk.ydw());
			sb.Append((string)g.kk.zfi() + EscapeLiteral(ds.notes) + (string)g.kk.ydw());
			// is_abnormal is written unquoted as 1 or 0, while every text field around it passes
			// through EscapeLiteral.
			sb.Append((string)g.kk.ypo() + Convert.ToString(ds.is_abnormal ? 1 : 0));

			sb.Append((string)g.kk.zfi() + EscapeLiteral(ds.parasite_1_co) + (string)g.kk.ydw());
			sb.Append((string)g.kk.zfi() + EscapeLiteral(ds.parasite_2_co) + (string)g.kk.ydw());
			sb.Append((string)g.kk.zfi() + EscapeLiteral(ds.digest_co) + (string)g.kk.ydw());
			sb.Append((string)g.kk.zfi() + EscapeLiteral(ds.ent_bact_co) + (string)g.kk.ydw());
			// ben_update was produced from the clock just above, so it is appended without
			// EscapeLiteral.
			sb.Append((string)g.kk.zfi() + ds.ben_update + (string)g.kk.ydw());

			sb.Append((string)g.kk.ytg());
			string ret = sb.ToString();
			return ret;
		}


		/// <summary>
		/// Uses the same license gate and Tag-to-index conversion as the print handlers, then opens
		/// the edit dialog for that index.
		/// </summary>
		private void benExamItem_Click(object sender, EventArgs e)
		{
			if (!w.EtcFunction.CheckLicense(true))
				return;//====================================>>>
			Control ctl = (Control)sender;
			int iIdx = Convert.ToInt32(ctl.Tag);
			OpenBenExamEdit(iIdx);
		}


		/// <summary>
		/// Builds insert text for TBL_BEN_EXAM from the same fields as the update: escaped text,
		/// is_abnormal as 1 or 0, then the current time. Unlike updateSqlOfBenExam, it does not
		/// write that time back into ds.
		/// </summary>
		private string insertSqlOfBenExam(DataSet_BenExam ds)
		{
			StringBuilder sb = new StringBuilder();
			sb.Append((string)g.kk.yyj() + w.ac.TBL_BEN_EXAM + (string)g.kk.absj());
			sb.Append((string)g.kk.apgs() + EscapeLiteral(ds.parasite_1) + (string)g.kk.ydw());
			sb.Append((string)g.kk.apgt() + EscapeLiteral(ds.parasite_2) + (string)g.kk.ydw());
			sb.Append((string)g.kk.apgu() + EscapeLiteral(ds.digest) + (string)g.kk.ydw());
			sb.Append((string)g.kk.apgv() + EscapeLiteral(ds.ent_bact) + (string)g.kk.ydw());
			sb.Append((string)g.kk.apgw() + EscapeLiteral(ds.notes) + (string)g.kk.ydw());
			sb.Append((string)g.kk.apgx() + Convert.ToString(ds.is_abnormal ? 1 : 0));
			sb.Append((string)g.kk.apgy() + DateTime.Now.ToString((string)g.kk.zfl()) + (string)g.kk.ydw());

			sb.Append((string)g.kk.apgz() + EscapeLiteral(ds.parasite_1_co) + (string)g.kk.ydw());
			sb.Append((string)g.kk.apha() + EscapeLiteral(ds.parasite_2_co) + (string)g.kk.ydw());
			sb.Append((string)g.kk.aphb() + EscapeLiteral(ds.digest_co) + (string)g.kk.ydw());
			sb.Append((string)g.kk.aphc() + EscapeLiteral(ds.ent_bact_co) + (string)g.kk.ydw());
			// ben_kensa_id is the last value; it is appended unquoted, with no closing piece after
			// it.
			sb.Append((string)g.kk.anyg() + Conversions.ToString(ds.ben_kensa_id));

			string ret = sb.ToString();
			return ret;
		}


		private void printBenCertificate_Click(object sender, EventArgs e)
		{
			if (!w.EtcFunction.CheckLicense(true))
				return;//====================================>>>
			int iIdx = Convert.ToInt32(((Control)sender).Tag);
			DialogPrintSettingCertiNyoBen frm = new DialogPrintSettingCertiNyoBen(1, iIdx);
			frm.ShowDialog(this);
		}


		private Process proc { get; set; }


		// create SQL of insert to comment
		private string insertSqlOfHistory(int iPetID, DataSet_ConsultCommet ds)
		{
			// The time is read once, before building starts, and appears once near the end of the
			// text.
			DateTime dt = DateTime.Now;
			StringBuilder sb = new StringBuilder();
			sb.Append((string)g.kk.zej() + w.ac.TBL_COMMENT);
			sb.Append((string)g.kk.amty());
			sb.Append((string)g.kk.amxr());
			sb.Append((string)g.kk.amxs());
			sb.Append((string)g.kk.amxt());
			sb.Append((string)g.kk.amxu());
			sb.Append((string)g.kk.amxv());
			sb.Append((string)g.kk.amxw());
			sb.Append((string)g.kk.amxx());
			sb.Append((string)g.kk.amxy());
			sb.Append((string)g.kk.zfh());
			// The pet id and subject_idx are appended as unquoted numbers; subject, comment and
			// anamnesis are escaped, and is_op and is_anesthesia become 1 or 0.
			sb.Append(iPetID);
			sb.Append((string)g.kk.ypo() + Convert.ToString(ds.subject_idx));
			sb.Append((string)g.kk.zfi() + EscapeLiteral(ds.subject) + (string)g.kk.ydw());
			sb.Append((string)g.kk.zfi() + EscapeLiteral(ds.comment) + (string)g.kk.ydw());
			sb.Append((string)g.kk.zfi() + EscapeLiteral(ds.anamnesis) + (string)g.kk.ydw());
			sb.Append((string)g.kk.ypo() + Convert.ToString(ds.is_op ? 1 : 0));
			sb.Append((string)g.kk.ypo() + Convert.ToString(ds.is_anesthesia ? 1 : 0));
			sb.Append((string)g.kk.zfi() + dt.ToString((string)g.kk.zfl()) + (string)g.kk.ydw());
			sb.Append((string)g.kk.zhp());
			sb.Append((string)g.kk.ytg());
			string ret = sb.ToString();
			return ret;
		}
	}
}
