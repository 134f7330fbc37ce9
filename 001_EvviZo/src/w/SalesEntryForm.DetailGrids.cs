/*
 * Builds the detail-type label, sets up tooltips, styles cells and checks edits for the sales
 * entry form's detail grids, which are C1FlexGrid controls. A detail-type string read from a
 * special-order view is parsed into a label stored in kyakutyakunKubun. Owner-draw picks a style
 * for each column, sends failures to AppendLog and calls FlushLog when the last row's 手配備考 cell is
 * painted. The key-press, row/column-change and validation handlers keep 目標径, 判断の注意事項, 墨外 and
 * 検査メッセージ within character, byte and numeric limits. A value is captured in cellValueOnEnter when
 * a cell is entered and written back when an edit is rejected; sorting and cell changes both call
 * RecreateDetailInfo.
 */
using System;
using System.Diagnostics;
using System.Drawing;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

using System.Data;
using System.Data.SqlClient;
using C1.Win.C1FlexGrid;
using System.ComponentModel;

namespace w
{
	internal partial class SalesEntryForm : System.Windows.Forms.Form
	{
		#region 細部
		/// <summary>
		/// 吸着句文（印刷・白毛ガーゼ）の文章判定処理
		/// </summary>
		private void setKyakutyakunKubun()
		{
			string detailBui = "";		// 細部種類

			try {

				// 特注細部オブジェクト[特注細部]-[細部種類]を取得
				using (SqlDataAdapter SqlAda = new SqlDataAdapter(string.Concat(ClinicSettings.SPECIAL_ORDER_VIEW, ac.w9, ""), ac.ConnectionString1)) {
					// The table receives whatever rows the view returns, but only row 0 is read,
					// so any extra rows are ignored.
					DataTable tb = new DataTable();
					SqlAda.Fill(tb);
					// If the view returns no rows, Rows[0] throws; the catch swallows it and kyakutyakunKubun
					// keeps its previous value.
					detailBui = Conversions.ToString(tb.Rows[0]["細部種類"]);
				}

				// 細部種類をカンマで区切りの文字列（string配列）を返す。
				string[] StbDetailBui = Strings.Split(detailBui, ",", -1, CompareMethod.Binary);

				//文字列アレイから「印刷」を探します。
				bool is_T = false;
				bool is_S = false;
				bool is_A = false;
				bool is_D = false;
	    
				// 細部種類(T, S, A, D)ごとに印字指定の有無を判定
				foreach (string detailBuiVal in StbDetailBui){
					// The else-if chain gives each entry to the first letter it contains, in the
					// order T, S, A, D. An entry holding both T and D updates only is_T, and a
					// later entry with the same letter overwrites the earlier result. Example:
					// "T納入指定印字,D" gives is_T true and is_D false.
					if (detailBuiVal.Contains("T")){
						is_T = detailBuiVal.Contains("納入指定印字");
					} else if (detailBuiVal.Contains("S")){
						is_S = detailBuiVal.Contains("納入指定印字");
					} else if (detailBuiVal.Contains("A")){
						is_A = detailBuiVal.Contains("納入指定印字");
					} else if (detailBuiVal.Contains("D")){
						is_D = detailBuiVal.Contains("納入指定印字");
					}
				}
	                
				// 細部種類(T, S, A, D)がすべてあれば。
				if(is_T & is_S & is_A & is_D) {
					kyakutyakunKubun = "「吸着ベルトあり　印刷・白毛ガーゼあり」";
				// 細部種類(T, S, A, D)がすべてなければ
				} else if(!is_T & !is_S & !is_A & !is_D) {
					// When no flag is set the label says there is no belt; the 」 appended after
					// the branches is still added.
					kyakutyakunKubun = "吸着ベルトなし";
				// 上記以外
				} else {
					kyakutyakunKubun = "「吸着ベルトあり　";
					
					//印刷・白毛ガーゼの文字列を抜き出す
					kyakutyakunKubun = kyakutyakunKubun + ((!is_T) ? "白毛ガーゼなし・" : "白毛ガーゼあり・");
					kyakutyakunKubun = kyakutyakunKubun + ((!is_D) ? "印刷なし " : "印刷あり ");
					if (is_A){
						kyakutyakunKubun = kyakutyakunKubun + "/アトノリ印刷あり ";
					}
					if (is_S){
						kyakutyakunKubun = kyakutyakunKubun + "/中白毛ガーゼあり ";
					}
				}
				kyakutyakunKubun = kyakutyakunKubun + "」";
			} catch (Exception ex) {
				// A failed connection or query also lands here, so no error reaches the user and
				// the previous label stays in place.
				ProjectData.SetProjectError(ex);
				Exception e = ex;
				ProjectData.ClearProjectError();
			}
		}

		#endregion

		#region 細部一覧のツールチップイベント

		/// <summary>
		/// ツールチップオブジェクトを初期化
		/// </summary>
		private void setSuperToolTip()
		{
			// ツールチップオブジェクトの初期化
			detailToolTip = new C1.Win.C1SuperTooltip.C1SuperTooltip();
			// Both tooltip objects get the same delays and font here and in setSuperToolTip2; keep
			// the two in step when changing either.
			detailToolTip.AutomaticDelay = 500;
			detailToolTip.AutoPopDelay = 7000;
			detailToolTip.Font = new Font("MS UI Gothic", 8, FontStyle.Regular);
			// Popupイベントをハンドル
			detailToolTip.Popup += DetailToolTip_Popup;
		}

		/// <summary>
		/// 2つ目のツールチップオブジェクトを初期化
		/// </summary>
		private void setSuperToolTip2()
		{
			// ツールチップオブジェクトの初期化
			salesGridToolTip = new C1.Win.C1SuperTooltip.C1SuperTooltip();
			// Same settings as detailToolTip, but its popup goes to SalesGridToolTip_Popup, so
			// each grid has its own popup handler.
			salesGridToolTip.AutomaticDelay = 500;
			salesGridToolTip.AutoPopDelay = 7000;
			salesGridToolTip.Font = new Font("MS UI Gothic", 8, FontStyle.Regular);
			// Popupイベントをハンドル
			salesGridToolTip.Popup += SalesGridToolTip_Popup;
		}

		/// <summary>
		/// グリッドでカレント行が変更されるときに発生します。
		/// </summary>
		private void FBPK_integratedSpecOrderDetailGrid_BeforeRowColChange(object sender, RowColEventArgs e)
		{
			// Hiding the tooltip before the current cell moves keeps a popup for the old row from
			// staying over the new one.
			detailToolTip.Hide();
		}

		/// <summary>
		/// ドラッグされた行に隣の行の値を設定します。
		/// </summary>
		private void FBPK_integratedSpecOrderDetailGrid_DragCol(object sender, DragRowColEventArgs e)
		{
			try {
				C1FlexGrid flex = (C1FlexGrid)sender;
				string inspStdNm = "";
				string beKmtuAtr = "";

				// ドラッグされた位置が一番下の行かどうか
				if (e.Position == flex.Rows.Count - 1) {
					// The last row has no row below it, so its values come from the row above; any
					// other row takes them from the row below. Example: with 10 rows, Position 9
					// copies from row 8 and Position 4 copies from row 5.
					inspStdNm = Conversions.ToString(flex[e.Position - 1, "細部Kn"]);
					beKmtuAtr = Conversions.ToString(flex[e.Position - 1, "検査メッセージ"]);
				} else {
					inspStdNm = Conversions.ToString(flex[e.Position + 1, "細部Kn"]);
					beKmtuAtr = Conversions.ToString(flex[e.Position + 1, "検査メッセージ"]);
				}
				// 基データ行マージ防止
				flex[e.Position, "細部Kn"] = inspStdNm;
				flex[e.Position, "検査メッセージ"] = beKmtuAtr;
			} catch (Exception ex) {
				// Any exception from reading or writing these cells is discarded without a
				// message.
				ProjectData.SetProjectError(ex);
				Exception e1 = ex;
				ProjectData.ClearProjectError();
			}
		}

		/// <summary>
		/// Empty handler; no mouse-down behaviour is applied to this grid.
		/// </summary>
		private void FBPK_integratedSpecOrderDetailGrid_BeforeMouseDown(object sender, BeforeMouseDownEventArgs e)
		{
		}

		/// <summary>
		/// グリッドの列ソートをキャンセルします。
		/// </summary>
		private void FBPK_integratedSpecOrderDetailGrid_SortColumn(object sender, SortColEventArgs e)
		{
			// Cancelling stops the grid from reordering rows itself. RecreateDetailInfo rebuilds
			// the rows instead, so a header click refreshes the grid rather than sorting it.
			e.Cancel = true;

			// 細部情報を再作成する。
			RecreateDetailInfo();
		}
		#endregion

		#region セルの描画イベント

		/// <summary>
		/// グリッドのセルが描画されるときに発生します。
		/// </summary>
		private void FBPK_onkurigomeGrid_OwnerDrawCell(object sender, OwnerDrawCellEventArgs e)
		{
			//  セルのスタイルを変更

			C1FlexGrid flex = (C1FlexGrid)sender;

			try {
				if (e.Row < flex.Rows.Fixed | e.Col < flex.Cols.Fixed) {
					// 固定行・固定列はそのまま描画して終了
					e.DrawCell();
					return;
				}

				// Styles are chosen by column name, so a renamed column loses its styling without
				// any error.
				string colname = flex.Cols[e.Col].Name;

				switch (colname) {
					case "細部Kn":
						{
							// When the grid has a current data row, every row inside that row's
							// merged 細部Kn range is highlighted and all other rows get hyc. With no
							// current data row, every row gets hyc. Example: current row 5 merged
							// over rows 4 to 6 highlights rows 4, 5 and 6.
							if(flex.Row >= flex.Rows.Fixed) {
								CellRange cr = flex.GetMergedRange(flex.Row, flex.Cols.IndexOf("細部Kn"));
								if (e.Row < cr.r1 | e.Row > cr.r2) {
									// 選択範囲外の場合は、スタイルを変化させる
									e.Style = flex.Styles[hyc];
								} else {
									e.Style = flex.Styles.Highlight;
								}
							} else {
								e.Style = flex.Styles[hyc];
							}
							break;
						}
					case "判断の注意事項":
						{
							// The full-width percent sign is removed before ToInteger reads the value; a
							// nonzero result gets the colour style.
							string detailCheck = flex[e.Row, e.Col].ToString().Replace("％", "");
							// Only a nonzero value gets hyb; a zero value keeps the default style.
							if (ToInteger(detailCheck) != 0) {
								// あれば色スタイルをかける。
								e.Style = flex.Styles[hyb];
							}
							break;
						}
					case "特注細部注意文":
						{
							// hye is applied only when IsUse_ByAtteingSpecDetail returns false.
							if (!ClinicSettings.IsUse_ByAtteingSpecDetail()) {
								// 注意文出力
								e.Style = flex.Styles[hye];
							}

							break;
						}
					case "手配備考":
						{
							// Only the Light and Standard product types get hyf; other types keep
							// the default style.
							switch (global::w.EtcFunction.xet()) {
								case ac.ProductType.Light:
								case ac.ProductType.Standard:
									e.Style = flex.Styles[hyf];
									break;
							}

							break;
						}
				}


			} catch (Exception exp) {
				// On any failure the cell is still drawn normally. The row, column name, value,
				// message and stack trace are then joined with commas into one log entry.
				ProjectData.SetProjectError(exp);

				// エラー内容をログに出力
				e.DrawCell();
				string sMsg = "行：" + Conversions.ToString(e.Row);
				string sMsg2 = "列：" + flex.Cols[e.Col].Name;
				string sMsg3 = "値：" + Conversions.ToString(flex[e.Row, e.Col]);
				string sDebugMsg = sMsg + "," + sMsg2 + "," + sMsg3 + "," + exp.Message + "," + exp.StackTrace + ",";
				AppendLog(sDebugMsg);

				ProjectData.ClearProjectError();
			}

			// 最終行の手配備考セルの場合
			if (e.Row == flex.Rows.Count - 1) {
				// This runs after the try block, so FlushLog is called whether or not styling that
				// cell threw.
				if (Operators.CompareString(flex.Cols[e.Col].Name, "手配備考", false) == 0) {
					FlushLog();
				}
			}
		}

		/// <summary>
		/// 編集中の文字列を60バイトまでに切り詰めます。
		/// </summary>
		private void FBPK_onkurigomeGrid_AfterEdit(object sender, EventArgs e)
		{
			C1FlexGrid flex = (C1FlexGrid)sender;
			TextBox txBox = flex.Editor as TextBox;
			if (txBox != null){
				// The text is measured in bytes by GetByteSizeFromString, and anything over 60 is
				// cut back with GetLeftBString.
				if (global::w.EtcFunction.GetByteSizeFromString(txBox.Text) > 60) {
					txBox.Text = global::w.EtcFunction.GetLeftBString(txBox.Text, 60);
				}
			}
		}

		#endregion

		#region キープレス



		/// <summary>
		/// グリッド編集時に文字入力の値チェック
		/// </summary>
		private void FBPK_onkurigomeGrid_KeyPressEdit(object sender, KeyPressEditEventArgs e)
		{
			C1FlexGrid flex = (C1FlexGrid)sender;
			int col = e.Col;

			// Each branch first limits which characters may be typed. It then blocks further
			// typing once the text reaches a length limit, unless there is a selection for the key
			// to replace.
			if (col == flex.Cols.IndexOf("目標径"))
			{
				//テキストボックスに数値、バックスペース、マイナスのみ入力可
				if (e.KeyChar < '0' || e.KeyChar > '9') {
					if (e.KeyChar != 8 && e.KeyChar != '-') {
						e.Handled = true;
					}
				}
				// Backspace skips the length check, so a full field can still be shortened.
				if (e.KeyChar != 8) {
					//目標径の文字数制限
					if ((flex.Editor.Text.StartsWith("-") && flex.Editor.Text.Length >= 7) || (!flex.Editor.Text.StartsWith("-") && flex.Editor.Text.Length >= 6)) { // "-MM.MM" / "MM.MM"
						//選択していない場合は入力を無効とする
						TextBox txbox = (TextBox)flex.Editor;
						if (txbox.SelectionLength == 0) {
							e.Handled = true;
						}
					}
				}
			}
			else if (col == flex.Cols.IndexOf("墨外"))
			{
				//テキストボックスに数値、バックスペース、マイナスのみ入力可
				if (e.KeyChar < '0' || e.KeyChar > '9') {
					if (e.KeyChar != 8 && e.KeyChar != '-') {
						e.Handled = true;
					}
				}
				if (e.KeyChar != 8) {
					//墨外の文字数制限
					if ((flex.Editor.Text.StartsWith("-") && flex.Editor.Text.Length >= 4) || (!flex.Editor.Text.StartsWith("-") && flex.Editor.Text.Length >= 3)) { // "-MMM" / "MMM"
						//選択していない場合は入力を無効とする
						TextBox txbox = (TextBox)flex.Editor;
						if (txbox.SelectionLength == 0) {
							e.Handled = true;
						}
					}
				}
			}
			else if (col == flex.Cols.IndexOf("判断の注意事項"))
			{
				//テキストボックスに数値、バックスペース、%のみ入力可
				if (e.KeyChar < '0' || e.KeyChar > '9') {
					// This column allows digits, backspace and the half-width '%', and uses the
					// same 6/7 character limits as 目標径.
					if (e.KeyChar != 8 && e.KeyChar != '%') {
						e.Handled = true;
					}
				}
				if (e.KeyChar != 8) {
					//判断の注意事項の文字数制限
					if ((flex.Editor.Text.StartsWith("-") && flex.Editor.Text.Length >= 7) || (!flex.Editor.Text.StartsWith("-") && flex.Editor.Text.Length >= 6)) { // "-MM.MM" / "MM.MM"
						//選択していない場合は入力を無効とする
						TextBox txbox = (TextBox)flex.Editor;
						if (txbox.SelectionLength == 0) {
							e.Handled = true;
						}
					}
				}
			}
			else if (col == flex.Cols.IndexOf("検査メッセージ"))
			{
				if (e.KeyChar != 8) {
					// The limit counts Shift_JIS bytes of the current text plus the typed
					// character, so full-width characters count as two bytes. Selected text is
					// still counted. Example: 59 bytes plus a 2-byte kana makes 61 and is
					// rejected, while an ASCII letter makes 60 and is allowed.
					int currentByteCount = System.Text.Encoding.GetEncoding("shift_jis").GetByteCount(flex.Editor.Text);
					int addByteCount = System.Text.Encoding.GetEncoding("shift_jis").GetByteCount(e.KeyChar.ToString());

					// 60バイトを超える場合文字を無効にする
					if (currentByteCount + addByteCount > 60) {
						e.Handled = true;
					}
				}
			}
		}

		/// <summary>
		/// セルでフォーカスが変更されるときに発生します。 
		/// </summary>
		private void FBPK_onkurigomeGrid_AfterRowColChange(object sender, RowColEventArgs e)
		{
			C1FlexGrid flex = (C1FlexGrid)sender;
			// A current row outside the data rows cancels the change, and setting Row to -1 clears
			// the focus.
			if (flex.Row < flex.Rows.Fixed | flex.Row > flex.Rows.Count) {
				// 行が範囲外だったらキャンセル
				e.Cancel = true;
				flex.Row = -1;	// フォーカスを外す

			} else {


				// 現在のセルの値を控える
				cellValueOnEnter = flex[e.Row, e.Col] != null ? Conversions.ToString(flex[e.Row, e.Col]) : "";

				// cellValueOnEnter is captured before the conversions below rewrite the cell. A
				// rejected edit therefore restores the cell's unconverted value.
				int col = e.Col;
				if (col == flex.Cols.IndexOf("検査メッセージ"))
				{
					// 日本語入力できるように変更
					flex.ImeMode = ImeMode.Hiragana;
				}
				else if (col == flex.Cols.IndexOf("目標径"))
				{
					// 英語入力
					flex.ImeMode = ImeMode.Off;

					// カンマを削除する
					flex[e.Row, e.Col] = Conversions.ToInteger(flex[e.Row, e.Col].ToString());
				}
				else if (col == flex.Cols.IndexOf("判断の注意事項"))
				{
					// 英語入力
					flex.ImeMode = ImeMode.Off;

					// A value with the full-width ％ has its minus signs removed; a plain number
					// has its sign flipped instead. Example: "-30％" becomes "30％", while 12
					// becomes -12 and -12 becomes 12, so entering the cell again flips it back.
					string val = flex[e.Row, e.Col].ToString();
					if (val.Contains("％")) {
						// マイナスを削除する
						flex[e.Row, e.Col] = flex[e.Row, e.Col].ToString().Replace("-", "");
					} else {
						// 符号を反転する
						int val2 = checked(Conversions.ToInteger(val) * -1);
						// checked makes the negation throw on overflow instead of wrapping;
						// int.MinValue is the only value this affects.
						flex[e.Row, e.Col] = val2;
					}
				}
				else if (col == flex.Cols.IndexOf("墨外"))
				{
					// 英語入力
					flex.ImeMode = ImeMode.Off;
				}
			}
		}

		#endregion

		#region セルの編集が終了した時のイベント
		/// <summary>
		/// 目標径、判断の注意事項、墨外の値判断
		/// </summary>
		private bool validCheckWithMojisu(object sender, RowColEventArgs e)
		{
			// Returns false after showing a message and restoring cellValueOnEnter. Columns other
			// than the three checked return true with the cell unchanged.
			bool retValue = true;
			C1FlexGrid flex = (C1FlexGrid)sender;
			int col = e.Col;

			//1目標径に数値以外のものを入力している場合は、エラーとする
			if (col == flex.Cols.IndexOf("目標径"))
			{
				string val = Conversions.ToString(flex[e.Row, e.Col]);
				if (Versioned.IsNumeric(val) == false) {
					MessageBox.Show(val + "は、数値のみです。", "目黒C1", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation);
					flex[e.Row, e.Col] = cellValueOnEnter; // 値を戻す
					retValue = false;
				}
			}
			//2判断の注意事項に数値以外の文字列がある場合は、エラーとする
			else if (col == flex.Cols.IndexOf("判断の注意事項"))
			{
				// The half-width % is converted to full-width ％, so both forms take the percentage
				// path.
				string val = flex[e.Row, e.Col].ToString().Replace("%", "％");
				if (val.EndsWith("％")) {
					int subjectVal;
					bool isvalidNum = int.TryParse(val.Replace("％", ""), out subjectVal);
					if (isvalidNum == true) {
						// A percentage is stored as its absolute value, capped at 100; zero is
						// stored as the plain string "0". Example: "-150%" becomes "100％" and "0%"
						// becomes "0".
						subjectVal = Math.Abs(subjectVal);
						if (subjectVal == 0) {
							flex[e.Row, e.Col] = "0"; // 判断の注意事項に0を再格納
						} else {
							if (subjectVal > 100) {
								subjectVal = 100;
							}
							flex[e.Row, e.Col] = subjectVal.ToString() + "％"; // 判断の注意事項に100以下の絶対値を再格納
						}
					} else {
						MessageBox.Show(val + "％は、数字か数字+'％'を入力してください。", "目黒C1", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation);
						flex[e.Row, e.Col] = cellValueOnEnter; // 値を戻す
						retValue = false;
					}
				} else if (Versioned.IsNumeric(val) == true) {
					// 目標径以下としているか判定
					int subjectVal = Math.Abs(Conversions.ToInteger(val));
					// A plain number is capped at the magnitude of the row's 目標径 and stored with
					// two decimals. Example: 8 with 目標径 -5 becomes "5.00". isvalidJyougenFusi
					// treats both "0" and "0.00" as no value.
					int subjectVal2 = Math.Abs(ToInteger(Conversions.ToString(flex[e.Row, flex.Cols.IndexOf("目標径")])));
					if (subjectVal > subjectVal2) {
						subjectVal = subjectVal2;
					}
					flex[e.Row, e.Col] = subjectVal.ToString("0.00"); // 判断の注意事項に文字列の値を再格納
				} else {
					MessageBox.Show(val + "は、数字で入力してください。", "目黒C1", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation);
					flex[e.Row, e.Col] = cellValueOnEnter; // 値を戻す
					retValue = false;
				}
			}
			//3墨外に数値以外の文字列がある場合は、エラーとする
			else if (col == flex.Cols.IndexOf("墨外"))
			{
				// Unlike 目標径, a null 墨外 cell is read as an empty string, which IsNumeric rejects.
				string val = flex[e.Row, e.Col] != null ? Conversions.ToString(flex[e.Row, e.Col]) : "";
				if (Versioned.IsNumeric(val) == false) {
					MessageBox.Show(val + "墨外は、数値のみです。", "目黒C1", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation);
					flex[e.Row, e.Col] = cellValueOnEnter; // 値を戻す
					retValue = false;
				}
			}

			return retValue;
		}

		/// <summary>
		/// 製品種別がLight・Standardの場合は0を返す
		/// </summary>
		private decimal getDotYoubunGen(decimal arg1)
		{
			// Other product types get arg1 back exactly as passed.
			switch (global::w.EtcFunction.xet()) {
				case ac.ProductType.Light:
				case ac.ProductType.Standard:
					arg1 = 0m;
					break;
			}
			return arg1;
		}

		/// <summary>
		/// Any cell change rebuilds the detail information, the same as a cancelled sort.
		/// </summary>
		private void FBPK_onkurigomeGrid_CellChanged(object sender, EventArgs e)
		{
			// 細部情報を再作成する。
			RecreateDetailInfo();
		}

		#endregion

		#region 検査の値はバイトカウントで判断

		/// <summary>
		/// 文字数の合計を返す
		/// </summary>
		private int getByteCount(C1FlexGrid flex)
		{
			int total = 0;

			// The sum covers every data row from the first non-fixed row to the last. With no data
			// rows the loop does not run and 0 is returned. Example: 文字数 values 3, 5 and 12 give
			// 20.
			int start = flex.Rows.Fixed;
			int end = flex.Rows.Count - 1;

			// 全行の文字数を合計する
			for (int r = start; r <= end; r++) {
				total += Conversions.ToInteger(flex[r, "文字数"]);
			}
			return total;
		}

		#endregion

		#region セルがコミットされそう

		/// <summary>
		/// 目標径がマイナスの場合、判断の注意事項と墨外の値を確認する。
		/// </summary>
		private void isvalidJyougenFusi(object sender, RowColEventArgs e)
		{
			C1FlexGrid flex = (C1FlexGrid)sender;
			// All three values come from the edited row, whichever of its columns was changed.
			int kensanUndeflag = ToInteger(Conversions.ToString(flex[e.Row, flex.Cols.IndexOf("目標径")]));
			string jyougenbeKmtuNM = Conversions.ToString(flex[e.Row, flex.Cols.IndexOf("判断の注意事項")]);
			int hantu100Over = Conversions.ToInteger(flex[e.Row, flex.Cols.IndexOf("墨外")]);
			// Only a negative 目標径 leads to a warning; zero or positive values pass silently.
			if (kensanUndeflag < 0) {
				bool i_str = false; // 判断の注意事項あり
				// 判断の注意事項 counts as set unless it is "0" or "0.00", the two zero forms that
				// validCheckWithMojisu writes.
				if (!jyougenbeKmtuNM.Equals("0") && !jyougenbeKmtuNM.Equals(0.ToString("0.00"))) {
					i_str = true;
				}
				bool is_minus = hantu100Over < 0; // 墨外がマイナス
				// Three branches pick the message: both conditions, only 判断の注意事項, or only a
				// negative 墨外. In each, Yes keeps the edit and No restores the edited cell to
				// cellValueOnEnter.
				if (i_str & is_minus) { // 判断の注意事項と墨外
					if (System.Windows.Forms.MessageBox.Show("目標径は、" + kensanUndeflag.ToString("0.00") + "行数以下にして下さい。(判断%" + jyougenbeKmtuNM + "、墨外" + Conversions.ToString(hantu100Over) + ")注文書は印刷してください確かそちらに記入箇所があったと思います。", "目黒C1", System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Asterisk) == System.Windows.Forms.DialogResult.Yes) {
					} else {
						flex[e.Row, e.Col] = cellValueOnEnter;
					}
				} else if (i_str == true) { // 判断の注意事項
					if (System.Windows.Forms.MessageBox.Show("目標径は、" + kensanUndeflag.ToString("0.00") + "行数以下にして下さい。(判断%" + jyougenbeKmtuNM + ")注文書は印刷してください確かそちらに記入箇所があったと思います。", "目黒C1", System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Asterisk) == System.Windows.Forms.DialogResult.Yes) {
					} else {
						flex[e.Row, e.Col] = cellValueOnEnter;
					}
				} else if (is_minus) { // 墨外
					// This branch tests != Yes directly, which has the same effect as the empty
					// Yes branches above.
					if (System.Windows.Forms.MessageBox.Show("目標径は、" + kensanUndeflag.ToString("0.00") + "行数以下にして下さい。(墨外" + Conversions.ToString(hantu100Over) + ")注文書は印刷してください確かそちらに記入箇所があったと思います。", "目黒C1", System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Asterisk) != System.Windows.Forms.DialogResult.Yes) {
						flex[e.Row, e.Col] = cellValueOnEnter;
					}
				}
			}
		}

		#endregion

	}

}
