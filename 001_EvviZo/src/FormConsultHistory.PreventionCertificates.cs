/*
 * Turns prevention records of four kinds (vaccine, filaria, flea, rabies) into printable HTML, and
 * routes link clicks on those records to certificate settings, label printing, certificate export
 * or memo export. Each create...PrintHtml method finds one row in that kind's in-memory table,
 * fills its placeholders in a template and then calls replaceCommonItems with that kind's
 * constant. The create...Print(string, int) dispatchers compare the clicked link with
 * CertificateLink, LabelLink, EditLink and DeleteLink. The action methods check the license first,
 * and the export and memo actions also call checkConsultCertificateOutput. Memo export for every
 * kind goes through exportMemoMainLogic, which calls checkMemoTarget before and after the user
 * confirms.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Drawing;
using System.Text;

using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System.Windows.Forms;

namespace EvviZo
{
	public partial class FormConsultHistory : System.Windows.Forms.Form
	{
		#region 学内項目の印刷

		/// <summary>
		/// ワクチン接種の印刷HTMLを作成する
		/// </summary>
		/// <param name="vvpCode"></param>
		/// <param name="rawContent"></param>
		/// <returns></returns>
		private string createVaccinePrintHtml(int vvpCode, string rawContent)
		{
			// Only the first matching row is used. An unknown code yields an empty string, so a
			// caller that joins several pages simply gets nothing for it.
			DataRow[] dr = VaccineTable.Select((string)global::g.kk.anna() + Convert.ToString(vvpCode));
			if (dr.Length == 0) { return ""; }
			DataRow dr1 = dr[0];

			// 接種の有無を確認
			int vvpYesNo = -1;
			// vvpYesNo stays -1 when the column is DBNull or not numeric, and that value falls
			// through to the final else branch.
			if (Information.IsNumeric(dr1[(string)global::g.kk.anun()])) { vvpYesNo = Conversions.ToInteger(dr1[(string)global::g.kk.anun()]); }
			string vacName = "";
			string strYMD = "";

			// Values 1 and 2 pick the two type names and take the date from the row. The w.ac.ph
			// branch is tested only after 1 and 2, and any other value gets fixed strings for both
			// name and date.
			if (vvpYesNo == 1)
			{
				vacName = global::w.ac.VAC_TYPE1_NAME;
				if (!Information.IsDBNull(dr1[(string)global::g.kk.ajkr()])) { strYMD = Conversions.ToString(dr1[(string)global::g.kk.ajkr()]); }
			}
			else if (vvpYesNo == 2)
			{
				vacName = global::w.ac.VAC_TYPE2_NAME;
				if (!Information.IsDBNull(dr1[(string)global::g.kk.ajkr()])) { strYMD = Conversions.ToString(dr1[(string)global::g.kk.ajkr()]); }
			}
			else if (vvpYesNo == global::w.ac.ph)
			{
				vacName = (string)global::g.kk.aadd();
				if (Information.IsDBNull(dr1[(string)global::g.kk.acoz()]))
				{
					strYMD = (string)global::g.kk.abci();
				}
				else
				{
					// The object comparison with 0 chooses between two fixed strings. A DBNull
					// value was already sent to the other branch, because comparing DBNull here
					// would not be meaningful.
					strYMD = Operators.ConditionalCompareObjectEqual(dr1[(string)global::g.kk.acoz()], 0, false) ? (string)global::g.kk.aadd() : (string)global::g.kk.abci();
				}
			}
			else
			{
				vacName = (string)global::g.kk.ahey();
				strYMD = (string)global::g.kk.anuo();
			}

			// フォント
			Font fontYMD = new Font((string)global::g.kk.ygp(), 13);

			// The date text is cut to fit 271 pixels at 13pt. When it is too wide, the loop grows
			// a prefix one character at a time and keeps the longest prefix that still fits. For
			// example, if the first 20 characters measure 265 px and 21 characters measure 275 px,
			// strYMD becomes the first 20 characters. If even one character is too wide, the
			// result is empty.
			int _width = (int)Math.Round(global::w.EtcFunction.GetTextPixel(strYMD, fontYMD));
			if (_width > 271)
			{
				for (int i = 0, loopTo = strYMD.Length - 1; i <= loopTo; i++)
				{
					string strChk = strYMD.Substring(0, i + 1);
					_width = (int)Math.Round(global::w.EtcFunction.GetTextPixel(strChk, fontYMD));

					if (_width > 271)
					{
						strYMD = strChk.Substring(0, strChk.Length - 1);
						break;
					}
				}
			}

			// 備考
			string strBiko = "";
			// When the remarks column is DBNull, the remarks placeholder is replaced with an empty
			// string.
			if (Information.IsDBNull(dr1[(string)global::g.kk.abce()])) { strBiko = ""; } else { strBiko = Conversions.ToString(dr1[(string)global::g.kk.abce()]); }

			// String.Replace changes every occurrence of each placeholder. Strings are immutable,
			// so the caller's template is left untouched and can be reused for the next record.
			rawContent = rawContent.Replace((string)global::g.kk.anuh(), vacName);
			rawContent = rawContent.Replace((string)global::g.kk.anui(), strYMD);
			rawContent = rawContent.Replace((string)global::g.kk.anuj(), strBiko);

			// The shared items are filled after the kind-specific placeholders, and the result is
			// written back through the ref parameter.
			this.replaceCommonItems(ref rawContent, VacKind, vvpCode);
			return rawContent;
		}

		/// <summary>
		/// A printTool that matches none of the four links does nothing.
		/// </summary>
		private void createVaccinePrint(string printTool, int vvpCode)
		{
			if (printTool == CertificateLink)
			{
				vaccineCertificateSettingToolStripMenuItem1(vvpCode);
			}
			else if (printTool == LabelLink)
			{
				printVaccineLabel(vvpCode);
			}
			else if (printTool == EditLink)
			{
				exportConsultCertificate(vvpCode);
			}
			else if (printTool == DeleteLink)
			{
				exportMemo_VaccineV2(vvpCode);
			}
		}

		private void vaccineCertificateSettingToolStripMenuItem1(int vvpCode)
		{
			//ライセンスチェック
			if (!global::w.EtcFunction.CheckLicense(true))
			{
				return;
			}

			// selectedIdList is cleared and given only this code, then the pet's vaccines are read again for
			// the lookup below.
			selectedIdList.Clear();
			selectedIdList.Add(vvpCode);
			// The history is reloaded before VaccineTable is queried, so the lookup sees the
			// current rows.
			LoadVaccineHistory();
			// ===> 証明書発行メッセージを表示する
			DataRow[] dr = VaccineTable.Select((string)global::g.kk.anna() + Convert.ToString(vvpCode));
			// When the row is no longer present, no dialog is shown and nothing is reported.
			if (dr.Length > 0)
			{
				string strYMD = "";
				if (!Information.IsDBNull(dr[0][(string)global::g.kk.aher()])) { strYMD = Conversions.ToString(dr[0][(string)global::g.kk.aher()]); }

				// As in createVaccinePrintHtml, a DBNull or non-numeric value in this column
				// counts as not matching w.ac.ph.
				bool isShowDisp = (Information.IsNumeric(dr[0][(string)global::g.kk.anun()]) && Conversions.ToInteger(dr[0][(string)global::g.kk.anun()]) == global::w.ac.ph) ? true : false;

				// strYMD is empty when the column is DBNull. isShowDisp comes from the same yes/no
				// column that createVaccinePrintHtml reads.
				FormPrintSettingCertificate dlg = new FormPrintSettingCertificate(FormPrintSettingCertificate.VACCINE, strYMD, isShowDisp);
				dlg.ShowDialog(this);
			}
		}

		private void printVaccineLabel(int vvpCode)
		{
			// Uses the same type string that exportMemo_VaccineV2 passes and that checkMemoTarget
			// maps to checkMemoVaccine.
			printMainLogic((string)global::g.kk.andl(), vvpCode);
		}

		private void exportConsultCertificate(int vvpCode)
		{
			//ライセンスチェック
			if (!global::w.EtcFunction.CheckLicense(true))
			{
				return;
			}
			string msgChk = "";
			// checkConsultCertificateOutput fills msgChk when it refuses. The message is shown,
			// focus returns to the search box and nothing is exported.
			if (!this.checkConsultCertificateOutput(FormConsultHistory.ConsultTypeEnum.Vac, vvpCode, ref msgChk))
			{
				MessageBox.Show(msgChk, (string)global::g.kk.aodv(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				focusSearchText();
				return;
			}
			//① デザイン・印刷設定
			LoadVaccineHistory();
			// The history is reloaded before the design and print settings step, so that step
			// reads the current vaccine rows.
			createHeartGuardFirstSettingToolStripMenuItem(vvpCode);
		}

		private void exportMemo_VaccineV2(int vvpCode)
		{
			//ライセンスチェック
			if (!global::w.EtcFunction.CheckLicense(true))
			{
				return;
			}
			string msgChk = "";
			if (!this.checkConsultCertificateOutput(FormConsultHistory.ConsultTypeEnum.Vac, vvpCode, ref msgChk))
			{
				MessageBox.Show(msgChk, (string)global::g.kk.aodu(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				focusSearchText();
				return;
			}
			string _type = (string)global::g.kk.andl();
			string _name = (string)global::g.kk.ahey();
			// The same type string serves as the key for checkMemoTarget and for the
			// vaccine-specific yes/no handling in exportMemoMainLogic.
			this.exportMemoMainLogic(_type, _name, vvpCode);
		}

		private List<int> getVvpCode(List<int> vvpArray)
		{
			List<int> returnInt = new List<int>();
			StringBuilder strSQL = new StringBuilder();
			// The codes are written straight into the query text as integers. A separator follows
			// every code except the last, so [5, 8, 9] is written as 5, separator, 8, separator,
			// 9.
			strSQL.Append((string)global::g.kk.aodr() + global::w.ac.TBL_VACCINE);
			strSQL.Append((string)global::g.kk.aods());
			var loopTo = vvpArray.Count - 1;
			for (int i = 0; i <= loopTo; i++)
				strSQL.Append( Conversions.ToString(vvpArray[i]) + (i < vvpArray.Count - 1 ? (string)global::g.kk.ypo() : ""));
			strSQL.Append((string)global::g.kk.ycw());
			strSQL.Append((string)global::g.kk.aodt());
			strSQL.Append((string)global::g.kk.yqa());

			DataTable dt = new DataTable();
			// The adapter is disposed in finally even when Fill throws. The exception still
			// reaches the caller.
			var withBlock = new SqlDataAdapter(strSQL.ToString(), global::w.ac.ConnectionString1);
			try
			{
				withBlock.Fill(dt);
			}
			finally
			{
				if (withBlock != null)
					withBlock.Dispose();
			}

			// The returned list follows the row order of the query result, not the order of
			// vvpArray.
			foreach (DataRow dr in dt.Rows)
				returnInt.Add(Conversions.ToInteger(dr[(string)global::g.kk.acgr()]));

			return returnInt;
		}

		/// <summary>
		/// Joins one filled page per code in list order. Each call gets the same template, and
		/// codes with no row add nothing.
		/// </summary>
		private string createFilariaPrint(List<int> phpArray, string rawContent)
		{
			StringBuilder printContent = new StringBuilder();
			foreach (var phpCode in phpArray)
				printContent.Append(this.createFilariaPrintHtml(phpCode, rawContent));
			return printContent.ToString();
		}

		/// <summary>
		/// フィラリアの印刷HTMLを作成する
		/// </summary>
		/// <param name="phpCode"></param>
		/// <param name="rawContent"></param>
		/// <returns></returns>
		private string createFilariaPrintHtml(int phpCode, string rawContent)
		{
			// Same lookup rule as the vaccine page: only the first row is used, and a missing code
			// yields an empty string.
			DataRow[] dr = FilariaTable.Select((string)global::g.kk.anul() + Convert.ToString(phpCode));
			if (dr.Length == 0) { return ""; }
			DataRow dr1 = dr[0];
			string strYMD = "";
			string strMedicineName = "";
			bool keepExtraField = false;

			if (!Information.IsDBNull(dr1[(string)global::g.kk.acez()])) { strYMD = Conversions.ToString(dr1[(string)global::g.kk.acez()]); }
			if (!Information.IsDBNull(dr1[(string)global::g.kk.abcn()])) { strMedicineName = Conversions.ToString(dr1[(string)global::g.kk.abcn()]); }
			// The flag is converted without a DBNull check, unlike the two text columns above it.
			keepExtraField = Conversions.ToBoolean(dr1[(string)global::g.kk.anum()]);

			// The first placeholder gets a fixed label rather than a value from the row. The date
			// and the medicine name fill the next two.
			rawContent = rawContent.Replace((string)global::g.kk.anuh(), (string)global::g.kk.ahfw());
			rawContent = rawContent.Replace((string)global::g.kk.anui(), strYMD);
			rawContent = rawContent.Replace((string)global::g.kk.anuj(), strMedicineName);
			// The fourth placeholder is removed only when the flag is false. When it is true, it
			// is left as it is for the later steps.
			if (!keepExtraField)
				rawContent = rawContent.Replace((string)global::g.kk.anuk(), "");

			this.replaceCommonItems(ref rawContent, FilaKind, phpCode);
			return rawContent;
		}

		/// <summary>
		/// Same four-way dispatch as the vaccine links. An unmatched printTool does nothing.
		/// </summary>
		private void createFilariaPrint(string printTool, int phpCode)
		{
			if (printTool == CertificateLink)
			{
				filariaCertificateSettingToolStripMenuItem(phpCode);
			}
			else if (printTool == LabelLink)
			{
				printFilariaLabel(phpCode);
			}
			else if (printTool == EditLink)
			{
				exportConsultCertificateFilaria(phpCode);
			}
			else if (printTool == DeleteLink)
			{
				exportMemoFilaria(phpCode);
			}
		}

		private void filariaCertificateSettingToolStripMenuItem(int phpCode)
		{
			//ライセンスチェック
			if (!global::w.EtcFunction.CheckLicense(true))
				return;

			// FilariaCode holds the current code; the pet's filaria records are read again for the lookup
			// below.
			FilariaCode = phpCode;
			// The reload makes sure the Select below finds rows added or changed since the list
			// was loaded.
			LoadFilariaHistory();
			// ===> 証明書発行メッセージを表示する
			DataRow[] dr = FilariaTable.Select((string)global::g.kk.anul() + Convert.ToString(FilariaCode));
			if (dr.Length > 0)
			{
				string strYMD = "";
				if (!Information.IsDBNull(dr[0][(string)global::g.kk.aher()])) { strYMD = Conversions.ToString(dr[0][(string)global::g.kk.aher()]); }

				// Unlike the vaccine dialog, this dialog always receives false for the display
				// flag.
				FormPrintSettingCertificate dlg = new FormPrintSettingCertificate(FormPrintSettingCertificate.FILARIA, strYMD, false);
				dlg.ShowDialog(this);
			}
		}

		private void printFilariaLabel(int phpCode)
		{
			// Uses the filaria type string that exportMemoFilaria also passes and that
			// checkMemoTarget maps to checkMemoFilaria.
			printMainLogic((string)global::g.kk.anpv(), phpCode);
		}

		private void exportConsultCertificateFilaria(int phpCode)
		{
			//ライセンスチェック
			if (!global::w.EtcFunction.CheckLicense(true))
				return;

			string msgChk = "";
			// A refused check shows the message filled by checkConsultCertificateOutput and then
			// stops.
			if (!this.checkConsultCertificateOutput(FormConsultHistory.ConsultTypeEnum.Fila, phpCode, ref msgChk))
			{
				MessageBox.Show(msgChk, (string)global::g.kk.anpw(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				focusSearchText();
				return;
			}

			// FilariaTable is refreshed before the design and print settings step.
			LoadFilariaHistory();

			//① デザイン・印刷設定
			createHeartGuardFirstSettingToolStripMenuItemFilaria(phpCode);
		}

		private void exportMemoFilaria(int phpCode)
		{
			//ライセンスチェック
			if (!global::w.EtcFunction.CheckLicense(true)) { return; }

			string msgChk = "";
			if (!this.checkConsultCertificateOutput(FormConsultHistory.ConsultTypeEnum.Fila, phpCode, ref msgChk))
			{
				MessageBox.Show(msgChk, (string)global::g.kk.anpu(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				focusSearchText();
				return;
			}

			string _type = (string)global::g.kk.anpv();
			string _name = (string)global::g.kk.abco();
			// Routes into the shared memo flow with the filaria type key and its display name.
			this.exportMemoMainLogic(_type, _name, phpCode);
		}

		private List<int> getPhpCode(List<int> phpArray)
		{
			List<int> returnInt = new List<int>();
			StringBuilder strSQL = new StringBuilder();
			strSQL.Append((string)global::g.kk.aodo() + global::w.ac.TBL_FILARIA);
			strSQL.Append((string)global::g.kk.aodp());
			var loopTo = phpArray.Count - 1;
			for (int i = 0; i <= loopTo; i++)
				strSQL.Append((i != 0 ? (string)global::g.kk.ypo() : "") + Conversions.ToString(phpArray[i]));
			strSQL.Append((string)global::g.kk.ycw());
			strSQL.Append((string)global::g.kk.aodq());
			strSQL.Append((string)global::g.kk.yqa());

			DataTable dt = new DataTable();
			var withBlock = new SqlDataAdapter(strSQL.ToString(), global::w.ac.ConnectionString1);
			try
			{
				withBlock.Fill(dt);
			}
			finally
			{
				if (withBlock != null)
					withBlock.Dispose();
			}

			// Returns one integer per result row, read from that table's code column.
			foreach (DataRow dr in dt.Rows)
				returnInt.Add(Conversions.ToInteger(dr[(string)global::g.kk.acey()]));

			return returnInt;
		}

		/// <summary>
		/// Flea pages are joined the same way as filaria pages: one per code, empty for missing
		/// codes.
		/// </summary>
		private string createNomiPrint(List<int> pinArray, string rawContent)
		{
			StringBuilder printContent = new StringBuilder();
			foreach (var pinCode in pinArray)
				printContent.Append(this.createNomiPrintHtml(pinCode, rawContent));
			return printContent.ToString();
		}

		/// <summary>
		/// ノミの印刷HTMLを作成する
		/// </summary>
		/// <param name="pinCode"></param>
		/// <param name="rawContent"></param>
		/// <returns></returns>
		private string createNomiPrintHtml(int pinCode, string rawContent)
		{
			// A missing code returns an empty string, and only the first matching row is used.
			DataRow[] dr = NomiTable.Select((string)global::g.kk.anug() + Convert.ToString(pinCode));
			if (dr.Length == 0) { return ""; }
			DataRow dr1 = dr[0];
			string strYMD = "";
			string strMedicine = "";

			if (!Information.IsDBNull(dr1[(string)global::g.kk.ajjb()])) { strYMD = Conversions.ToString(dr1[(string)global::g.kk.ajjb()]); }
			if (!Information.IsDBNull(dr1[(string)global::g.kk.abct()])) { strMedicine = Conversions.ToString(dr1[(string)global::g.kk.abct()]); }

			// Like the filaria page, the first placeholder gets a fixed label.
			rawContent = rawContent.Replace((string)global::g.kk.anuh(), (string)global::g.kk.aiqn());
			rawContent = rawContent.Replace((string)global::g.kk.anui(), strYMD);
			rawContent = rawContent.Replace((string)global::g.kk.anuj(), strMedicine);
			// The fourth placeholder is always removed here, whereas the filaria page removes it
			// only when its flag is false.
			rawContent = rawContent.Replace((string)global::g.kk.anuk(), "");

			this.replaceCommonItems(ref rawContent, NomiKind, pinCode);
			return rawContent;
		}


		/// <summary>
		/// Flea records have no certificate-settings branch. A CertificateLink request does nothing.
		/// </summary>
		private void createNomiPrint(string printTool, int pinCode)
		{
			if (printTool == LabelLink)
			{
				printNomiLabel(pinCode);
			}
			else if (printTool == EditLink)
			{
				exportConsultCertificateNomi(pinCode);
			}
			else if (printTool == DeleteLink)
			{
				exportMemoNomi(pinCode);
			}
		}

		private void printNomiLabel(int pinCode)
		{
			// The flea type string is shared with exportMemoNomi and with checkMemoTarget's
			// checkMemoNomi branch.
			printMainLogic((string)global::g.kk.anpt(), pinCode);
		}


		private void exportConsultCertificateNomi(int pinCode)
		{
			//ライセンスチェック
			if (!global::w.EtcFunction.CheckLicense(true))
			{
				return;
			}
			string msgChk = "";
			// Refusal shows the message, returns focus to the search box and ends the action.
			if (!this.checkConsultCertificateOutput(FormConsultHistory.ConsultTypeEnum.Nomi, pinCode, ref msgChk))
			{
				MessageBox.Show(msgChk, (string)global::g.kk.anpp(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				focusSearchText();
				return;
			}
			// The flea data is refreshed through willShowNomiData rather than a Load...History
			// method before the settings step.
			willShowNomiData();
			//① デザイン・印刷設定
			createHeartGuardFirstSettingToolStripMenuItemNomi(pinCode);
		}

		private void exportMemoNomi(int pinCode)
		{
			//ライセンスチェック
			if (!global::w.EtcFunction.CheckLicense(true)) { return; }

			string msgChk = "";
			if (!this.checkConsultCertificateOutput(FormConsultHistory.ConsultTypeEnum.Nomi, pinCode, ref msgChk))
			{
				MessageBox.Show(msgChk, (string)global::g.kk.anps(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				focusSearchText();
				return;
			}

			string _type = (string)global::g.kk.anpt();
			string _name = (string)global::g.kk.abcu();
			// Routes into the shared memo flow with the flea type key and its display name.
			this.exportMemoMainLogic(_type, _name, pinCode);
		}

		private List<int> getPinCode(List<int> pinArray)
		{
			List<int> returnInt = new List<int>();
			StringBuilder strSQL = new StringBuilder();
			strSQL.Append((string)global::g.kk.aodl() + global::w.ac.TBL_NOMI);
			strSQL.Append((string)global::g.kk.aodm());
			var loopTo = pinArray.Count - 1;
			for (int i = 0; i <= loopTo; i++)
				strSQL.Append((i != 0 ? (string)global::g.kk.ypo() : "") + Conversions.ToString(pinArray[i]));
			strSQL.Append((string)global::g.kk.ycw());
			strSQL.Append((string)global::g.kk.aodn());
			strSQL.Append((string)global::g.kk.yqa());

			DataTable dt = new DataTable();
			var withBlock = new SqlDataAdapter(strSQL.ToString(), global::w.ac.ConnectionString1);
			try
			{
				withBlock.Fill(dt);
			}
			finally
			{
				if (withBlock != null)
					withBlock.Dispose();
			}

			// Each result row contributes the integer in its code column, in result order.
			foreach (DataRow dr in dt.Rows)
				returnInt.Add(Conversions.ToInteger(dr[(string)global::g.kk.aliy()]));

			return returnInt;
		}

		/// <summary>
		/// 狂犬病の印刷HTMLを作成する
		/// </summary>
		/// <param name="kyCode"></param>
		/// <returns></returns>
		private string createKyotuPrintHtml(int kyCode)
		{
			// The record lookup comes first, so no template query runs for an unknown code. Unlike
			// the other page builders, this method loads its own template.
			DataRow[] dr = KyokenTable.Select((string)global::g.kk.anbb() + Convert.ToString(kyCode));
			if (dr.Length == 0) { return ""; }

			string returnRaw = "";
			var withBlock = new SqlDataAdapter((string)global::g.kk.aodk() + global::w.ac.wG + (string)global::g.kk.yqa(), global::w.ac.ConnectionString2);
			try
			{
				DataTable dt = new DataTable();
				withBlock.Fill(dt);
				// Only the first result row is read. If the query returns no rows, Rows[0] throws,
				// and the adapter is still disposed by finally.
				returnRaw = Conversions.ToString(dt.Rows[0][(string)global::g.kk.antz()]);
			}
			finally
			{
				if (withBlock != null)
					withBlock.Dispose();
			}
			// The loaded template passes through prepareTemplate before any placeholder is
			// replaced.
			returnRaw = prepareTemplate(returnRaw);

			DataRow dr1 = dr[0];
			string strValue1 = "";
			string strValue2 = "";
			string strFlagText1 = "";
			string strFlagText2 = "";

			if (!Information.IsDBNull(dr1[(string)global::g.kk.afvk()]))
				strValue1 = Conversions.ToString(dr1[(string)global::g.kk.afvk()]);
			else
				strValue1 = "";

			if (!Information.IsDBNull(dr1[(string)global::g.kk.ahes()]))
				strValue2 = Conversions.ToString(dr1[(string)global::g.kk.ahes()]);
			else
				strValue2 = "";

			// Each boolean column becomes a fixed text when true and an empty string when false.
			// These conversions have no DBNull check.
			strFlagText1 = Conversions.ToBoolean(dr1[(string)global::g.kk.ahet()]) ? (string)global::g.kk.anua() : "";
			strFlagText2 = Conversions.ToBoolean(dr1[(string)global::g.kk.aith()]) ? (string)global::g.kk.anub() : "";

			returnRaw = returnRaw.Replace((string)global::g.kk.anuc(), strValue1);
			returnRaw = returnRaw.Replace((string)global::g.kk.anud(), strValue2);
			// The pairing crosses over: anue receives the text of the second flag (aith), and anuf
			// that of the first (ahet).
			returnRaw = returnRaw.Replace((string)global::g.kk.anue(), strFlagText2);
			returnRaw = returnRaw.Replace((string)global::g.kk.anuf(), strFlagText1);

			// The rabies kind constant selects the shared items for this record.
			this.replaceCommonItems(ref returnRaw, KyokenKind, kyCode);
			return returnRaw;
		}

		/// <summary>
		/// Same four-way dispatch. The certificate link opens the rabies settings dialog.
		/// </summary>
		private void createKyotuPrint(string printTool, int kyCode)
		{
			if (printTool == CertificateLink)
			{
				vaccineCertificateSettingToolStripMenuItem2(kyCode);
			}
			else if (printTool == LabelLink)
			{
				printKyotuLabel(kyCode);
			}
			else if (printTool == EditLink)
			{
				exportConsultCertificateKyoken(kyCode);
			}
			else if (printTool == DeleteLink)
			{
				exportMemoKyoken(kyCode);
			}
		}

		private void vaccineCertificateSettingToolStripMenuItem2(int kyCode)
		{
			//ライセンスチェック
			if (!global::w.EtcFunction.CheckLicense(true))
				return;

			// selectedKyokenId holds the current code for willShowKyotuData and the lookup below.
			selectedKyokenId = kyCode;
			// willShowKyotuData runs before the lookup, so KyokenTable reflects the current data.
			willShowKyotuData();
			// ===> 証明書発行メッセージを表示する
			DataRow[] dr = KyokenTable.Select((string)global::g.kk.anbb() + Convert.ToString(selectedKyokenId));
			// When the row is missing, the method returns without showing the dialog.
			if (dr.Length > 0)
			{
				DataRow dr1 = dr[0];
				// The dialog receives the whole row together with CurrentCustomer and CurrentKarte, and it is disposed
				// after it closes.
				using (FormPrintSettingCertificate dlg = new FormPrintSettingCertificate(FormPrintSettingCertificate.KYOKEN, CurrentCustomer, CurrentKarte, dr1))
				{
					dlg.ShowDialog(this);
				}
			}
		}

		private void printKyotuLabel(int kyCode)
		{
			// The rabies type string is shared with exportMemoKyoken and checkMemoTarget.
			printMainLogic((string)global::g.kk.anpq(), kyCode);
		}
		private void exportConsultCertificateKyoken(int kyCode)
		{
			//ライセンスチェック
			if (!global::w.EtcFunction.CheckLicense(true))
				return;

			string msgChk = "";
			// Refusal shows the message from checkConsultCertificateOutput and stops the export.
			if (!this.checkConsultCertificateOutput(FormConsultHistory.ConsultTypeEnum.Kyoken, kyCode, ref msgChk))
			{
				MessageBox.Show(msgChk, (string)global::g.kk.anpr(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				focusSearchText();
				return;
			}

			// The rabies data is refreshed before the design and print settings step.
			willShowKyotuData();

			//① デザイン・印刷設定
			createHeartGuardFirstSettingToolStripMenuItem_Kyoken(kyCode);
		}


		private void exportMemoKyoken(int kyCode)
		{
			//ライセンスチェック
			if (!global::w.EtcFunction.CheckLicense(true))
				return;

			string msgChk = "";
			if (!this.checkConsultCertificateOutput(FormConsultHistory.ConsultTypeEnum.Kyoken, kyCode, ref msgChk))
			{
				MessageBox.Show(msgChk, (string)global::g.kk.aodj(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				focusSearchText();
				return;
			}
			string _type = (string)global::g.kk.anpq();
			string _name = (string)global::g.kk.aiqo();
			// Routes into the shared memo flow with the rabies type key and its display name.
			this.exportMemoMainLogic(_type, _name, kyCode);
		}

		private void exportMemoMainLogic(string _type, string _name, int code)
		{
			// A target that fails the first check skips the dialog entirely and gets the message
			// in the outer else branch.
			if (checkMemoTarget(_type, code))
			{
				// The confirmation defaults to No (Button2). Any answer other than Yes returns
				// without changes.
				if (MessageBox.Show(_name + (string)global::g.kk.aodg(), _name + (string)global::g.kk.aazf(), MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button2) != DialogResult.Yes)
				{
					return;
				}
				// The target is checked again after the user answers. If the check now fails, a
				// warning is shown and the list is refreshed, so executeMemo never runs on that
				// record.
				if (!checkMemoTarget(_type, code))
				{
					MessageBox.Show(_name + (string)global::g.kk.aodh(), _name + (string)global::g.kk.xmy(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
					refreshList();
				}
				else
				{
					// -1 is what updateMemoState receives for every non-vaccine type.
					int vvpYesNo = -1;
					if (_type == (string)global::g.kk.andl())
					{
						// The vaccine yes/no value is read before executeMemo runs, for
						// updateMemoState afterwards. This assumes the row still exists in VaccineTable and
						// its value is numeric. Otherwise indexing [0] or the conversion throws.
						vvpYesNo = Conversions.ToInteger(Conversions.ToString(VaccineTable.Select((string)global::g.kk.anna() + Conversions.ToString(code))[0][(string)global::g.kk.anun()]));
					}
					// executeMemo runs before updateMemoState, which receives the yes/no value
					// captured above.
					this.executeMemo(_type, code);
					if (_type == (string)global::g.kk.andl())
					{
						updateMemoState(_type, vvpYesNo);
					}
					else
					{
						updateMemoState(_type, -1);
					}
					focusSearchText();
				}
			}
			else
			{
				MessageBox.Show(_name + (string)global::g.kk.aodi(), _name + (string)global::g.kk.xmy(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				focusSearchText();
			}
		}

		/// <summary>
		/// The type string is compared with ten keys in order, and the first match decides. The
		/// vaccine, filaria, flea and rabies keys are the ones used in this file. An unknown type
		/// returns false, which exportMemoMainLogic reports as a target that cannot be used.
		/// </summary>
		private bool checkMemoTarget(string _type, int code)
		{
			bool result = false;
			if (_type == (string)global::g.kk.anoc())
			{
				result = checkMemoType1(code);
			}
			else if (_type == (string)global::g.kk.anqq())
			{
				result = checkMemoType2(code);
			}
			else if (_type == (string)global::g.kk.anqn())
			{
				result = checkMemoType3(code);
			}
			else if (_type == (string)global::g.kk.anqj())
			{
				result = checkMemoType4(code);
			}
			else if (_type == (string)global::g.kk.anqg())
			{
				result = checkMemoType5(code);
			}
			else if (_type == (string)global::g.kk.anqd())
			{
				result = checkMemoType6(code);
			}
			else if (_type == (string)global::g.kk.andl())
			{
				result = checkMemoVaccine(code);
			}
			else if (_type == (string)global::g.kk.anpv())
			{
				result = checkMemoFilaria(code);
			}
			else if (_type == (string)global::g.kk.anpt())
			{
				result = checkMemoNomi(code);
			}
			else if (_type == (string)global::g.kk.anpq())
			{
				result = checkMemoKyoken(code);
			}
			return result;
		}

		#endregion

	}
}
