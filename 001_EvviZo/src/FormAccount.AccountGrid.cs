/*
 * Partial of the account form that holds lookup helpers and the C1FlexGrid handlers. Rows of the
 * fee-category table are read by 外来区分 mode, and rows of _ryokinTable are filtered by a code range
 * and handed to ShowRyokinList. One grid layout can be set with a single header row; another pairs
 * body rows by colour and merges cells two rows at a time. The edit handlers share the field kva:
 * FlexGrid_EnterCell stores the cell's text there, and the validating and validated handlers write
 * it back when input is rejected or a confirmation is declined. Column sorting is cancelled and
 * routed to SortDetails, which also runs whenever the form is activated.
 */
using System;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Text;
using C1.Win.C1FlexGrid;
using C1.Win.C1Input;
using System.Windows.Forms;
using System.Drawing;
using System.Drawing.Imaging;
	namespace EvviZo
{
	
	public partial class FormAccount : System.Windows.Forms.Form
{
		
		/// <summary>
		/// Returns code and name pairs for the given 外来区分 mode. When the first row's 全科区別 flag is
		/// true, every row adds its 科目区分 and 科目区分名称. Otherwise the list holds a single pair of
		/// "0000" and the first row's 科目設定区分. Row 0 is read unconditionally, so the query must
		/// return at least one row.
		/// </summary>
		private List<string[]> SetCategory(int mode)
		{
			List<string[]> ret = new List<string[]>();
			string sql = "select * from " + w.ac.MST_RYOKIN_CATEGORY + " where 外来区分=" + Conversions.ToString(mode);

			using (SqlDataAdapter da = new SqlDataAdapter(sql, w.ac.ConnectionString2))
			{
				DataTable dt = new DataTable();
				da.Fill(dt);

				// Only the first row's flag picks the branch; the 全科区別 values of the other rows
				// are not read.
				if (Conversions.ToBoolean(dt.Rows[0]["全科区別"]))
				{
					foreach (DataRow dr in dt.Rows)
					{
						string[] tmp = new string[] { Conversions.ToString(dr["科目区分"]), Conversions.ToString(dr["科目区分名称"]) };
                        ret.Add(tmp);
					}
				}
				else
				{
					ret.Add(new string[] { "0000", Conversions.ToString(dt.Rows[0]["科目設定区分"]) });
				}
			}
			return ret;
		}
		/// <summary>
		/// Runs the same query as SetCategory and returns the first row's 全科区別 flag, which is the
		/// condition SetCategory branches on.
		/// </summary>
		private bool IsShwyWebUrl(int mode)
		{
			bool shwyWebUrl = false;
			string sql = "select * from " + w.ac.MST_RYOKIN_CATEGORY + " where 外来区分=" + Conversions.ToString(mode);
			using (SqlDataAdapter da = new SqlDataAdapter(sql, w.ac.ConnectionString2))
			{
				DataTable dt = new DataTable();
				da.Fill(dt);

				shwyWebUrl = Conversions.ToBoolean(dt.Rows[0]["全科区別"]);
			}

			return shwyWebUrl;
		}

		/// <summary>
		/// Filters _ryokinTable down to the codes of one section, keeps them in _selectedRows and
		/// shows them through ShowRyokinList. A rowaucd of -1 does nothing, not even a refresh of
		/// the list.
		/// </summary>
		private void SetKamoku(int mode, int rowaucd)
		{
			if ((rowaucd != -1))
			{
				// The bounds are built by joining digits as text, not by arithmetic. For mode=1
				// and rowaucd=3, kind=130000 and kind2=140000, so the select takes the codes
				// strictly between them, those of section 3.
				int kind = Conversions.ToInteger(Conversions.ToString(mode) + Conversions.ToString(rowaucd) + "0000");
				int kind2 = 0;
				if (rowaucd < 9)
				{
					//次の科目区分を求める()
					kind2 = Conversions.ToInteger(Conversions.ToString(mode) + Conversions.ToString(rowaucd + 1) + "0000");
				}
				else
				{
                    // Section 9 has no single-digit successor, so the upper bound becomes mode
                    // followed by 99999, for example 199999 for mode 1. The filter below then
                    // includes that bound with <=.
                    kind2 = Conversions.ToInteger(Conversions.ToString(mode) + "99999");
				}
				if (rowaucd < 9)
				{
					// The upper bound is exclusive, so the list stops before the first code of the
					// next section. The lower bound kind is also excluded, so with mode 1 and
					// section 3 the code 130000 itself is not listed.
					_selectedRows = _ryokinTable.Select("科目区分>" + kind + " And 科目区分<" + kind2);
				}
				else
				{
					_selectedRows = _ryokinTable.Select("科目区分>" + kind + " And 科目区分<=" + kind2);
				}
				ShowRyokinList(_selectedRows);
			}
		}

		/// <summary>
		/// Sets one header row, whole-row selection and no merging. Unlike SetHead3, it leaves row
		/// colours and merged ranges as they are.
		/// </summary>
		private void SetKamokuFlexGrid(C1FlexGrid W1Grid)
		{
			W1Grid.Rows.Fixed = 1;
			W1Grid.SelectionMode = SelectionModeEnum.Row;
			W1Grid.AllowMerging = AllowMergingEnum.None;
		}

		/// <summary>
		/// Lays out a grid in which each record spans two rows. Body rows are coloured in pairs:
		/// rows with i % 4 of 0 or 1 (4, 5, 8, 9) get the Alternate colour, and rows 6, 7, 10, 11
		/// get Normal. Any exception is rethrown as a plain Exception carrying only the original
		/// message.
		/// </summary>
		private void SetHead3(C1FlexGrid W1Grid)
		{

			try
			{
				// kuj sets where the colouring and the across-column merging start, but the
				// column-0 merging below always starts at row 0.
				W1Grid.Rows.Fixed = kuj;
				int i;
				var loopTo = W1Grid.Rows.Count - 1;
				for (i = W1Grid.Rows.Fixed; i <= loopTo; i++)
				{
					if (i % 4 == 0 | i % 4 == 1)
					{
						W1Grid.Rows[i].StyleNew.BackColor = W1Grid.Styles.Alternate.BackColor;
					}
					else
					{
						W1Grid.Rows[i].StyleNew.BackColor = W1Grid.Styles.Normal.BackColor;
					}
				}
				// Only when the grid has more than four rows does row 3 become current, with rows
				// 2 and 3 painted in ksa over the pair colour set above.
				if (W1Grid.Rows.Count > 4)
				{
					W1Grid.Row = 3;
					W1Grid.Rows[2].Style.BackColor = ksa;
					W1Grid.Rows[3].Style.BackColor = ksa;
				}
				// Custom mode is what makes the ranges added to MergedRanges below take effect.
				W1Grid.AllowMerging = AllowMergingEnum.Custom;
                
				// 行結合（大見出し）
				CellRange aRange = W1Grid.GetCellRange(1, 1, 1, 4);
				W1Grid.MergedRanges.Add(aRange);
				aRange.Data = "";
				aRange.StyleNew.TextAlign = TextAlignEnum.LeftCenter;
				// Column 0 is merged over each pair that starts at an even row; with 6 rows this
				// gives 0-1, 2-3 and 4-5. The loop stops at Count-2 so the second row of a pair
				// always exists.
				for (i = 0; i <= W1Grid.Rows.Count - 2; i++)
				{
					if ((i % 2) == 0)
					{
						aRange = W1Grid.GetCellRange(i, 0, i + 1, 0);
						W1Grid.MergedRanges.Add(aRange);
					}
				}
				// 行結合（摘要行）
				for (i = W1Grid.Rows.Fixed; i <= W1Grid.Rows.Count - 1; i++)
				{
					// Odd rows, such as 3 and 5, become one cell across columns 1 to 4 drawn in
					// ksg, while even rows keep their separate columns.
					if ((i % 2) == 1)
					{
						aRange = W1Grid.GetCellRange(i, 1, i, 4);
						W1Grid.MergedRanges.Add(aRange);
						aRange.StyleNew.ForeColor = ksg;
					}
				}
			}
			catch (Exception ex5)
			{
				ProjectData.SetProjectError(ex5);
				Exception ex = ex5;
				throw new Exception(ex.Message);
			}
		}
		/// <summary>	
		/// 初期突合勘定科目取得
		/// </summary>
		/// <returns></returns>
		private string GetAcItem(int mode, string old_val)
		{
			int procMode = kub.abd;
			string ret;
			if (procMode == 0)
			{
				ret = "0000";
			}
			else
			{
				DataRow[] wdr = _ryokinTable.Select("科目区分='" + old_val + "'");
				if ((wdr.Length == 0))
				{
					ret = "0000";
				}
				else if (!Information.IsDBNull(wdr[0]["科目設定区分" + Conversions.ToString(procMode)]))
				{
					ret = Conversions.ToString(wdr[0]["科目設定区分" + Conversions.ToString(procMode)]);
				}
				else
				{
					ret = "0000";
				}
			}
			return ret;
		}
		/// <summary>	
		/// 表示名称選択フォーム表示
		/// </summary>
		/// <param name="sender">イベント発生オブジェクト</param>
		/// <param name="e">イベントパラメータ</param>
		/// <remarks></remarks>
		private void cmd_shwy_Click(System.Object sender, System.EventArgs e)
		{
			DialogRyokinDispType frm = new DialogRyokinDispType();
			if (frm.ShowDialog(this) == System.Windows.Forms.DialogResult.OK)
			{
				RefreshRyokinList();
			}
		}
		/// <summary>	
		/// 発行者WEB・携帯サイト設定読込
		/// </summary>
		/// <remarks></remarks>
		private void wgetpublish()
		{
			var wval = "";
			using (SqlDataAdapter da = new SqlDataAdapter("select * from m1 where 企業コード=@code", w.ac.ConnectionString1))
			{
				da.SelectCommand.Parameters.AddWithValue("@code", w.ac.w9);
				DataTable dt = new DataTable();
				da.Fill(dt);
				wval = Conversions.ToString(dt.Rows[0]["口座仕訳発行者WEB・携帯サイト"]);
			}

			// Splitting only on '\r' leaves a leading '\n' on later lines of CRLF text, which
			// Contains does not mind. If a marker appears on two lines, the flag from the later
			// line wins.
			var sptw = wval.Split(new char[] { '\r' });
			bool webkaipoTyk = false;
			bool webwaito = false;
			bool webprm = false;
			bool webntt = false;
			int i = 0;
			while (i < sptw.Length)
			{
				var bf = sptw[i];
				if (bf.Contains("ヤマトApo"))
				{
					webkaipoTyk = bf.Contains("登録表示");
				}
				else if (bf.Contains("ヤマトワイド.jp"))
				{
					webwaito = bf.Contains("登録表示");
				}
				else if (bf.Contains("プレミアムStyle.new"))
				{
					webprm = bf.Contains("登録表示");
				}
				else if (bf.Contains("株式会社NTT/NTTドコモ「dメニュー」・ｐｈ"))
				{
					webntt = bf.Contains("登録表示");
				}
				i += 1;
			}
			if (webkaipoTyk && webwaito && webprm && webntt)
			{
				kuz = "全システム";
			}
			else if (!webkaipoTyk && !webwaito && !webprm && !webntt)
			{
				kuz = "非表示";
			}
			else
			{
				// With only webwaito and webprm true, kuz becomes 個人設定, then ・ twice for the two
				// false flags, then ｐｈ and the webwaito text, before the common suffix.
				kuz = "個人設定";
				kuz += (webkaipoTyk ? "" : "・");
				kuz += (webntt ? "" : "・");
				if (webprm)
				{
					kuz += "ｐｈ";
				}
				if (webwaito)
				{
					kuz += "docomo「dメニュー」";
				}
			}
			kuz += "参照」";
		}

		private void SetAccountGridRow(int rowCount)
		{
		}
		#region "TextBox_DateTime操作処理"
		/// <summary>
		/// カレンダー表示用テキストボックをベースフォームより取得
		/// </summary>
		/// <param name="textBox"></param>
		/// <remarks></remarks>
		private void SetTextBox_DateTime(System.Windows.Forms.TextBox textBox)
		{
			System.Windows.Forms.TextBox ctl = textBox;
			Point ctlPoint = new Point(-1, textBox.Height - 2);
			//テキストボックス下にカレンダー表示
			Point dspPoint = ctl.PointToScreen(ctlPoint);
			DateTime dt;
			if (!DateTime.TryParse(textBox.Text, out dt))
			{
				dt = DateTime.Today;
			}
			frm_calendar = new FormCalendar(dspPoint, ref textBox, dt);

			frm_calendar.Show(this);
			this.Cursor = Cursors.Default;
		}
		#endregion
        /// <param name="eventSender">イベント発生オブジェクト</param>
		/// <param name="eventArgs">イベントパラメータ</param>
		/// <remarks></remarks>
		private void frm_calendar_close(object eventSender, System.Windows.Forms.FormClosedEventArgs eventArgs)
		{
			frm_calendar.Dispose();
		}
		private void Farp00406_AfterEdit(System.Object eventSender, System.EventArgs eventArgs)
		{
		}
		/// <summary>
		/// The detail order is reapplied each time the form is activated.
		/// </summary>
		private void FormAccount_Activated(object eventSender, System.EventArgs eventArgs)
		{
			SortDetails();
		}
		/// <summary>
		/// Filters keys while a cell is being edited, and setting Handled drops the key. AcItem and
		/// AcItemName take digits, backspace (8) and '-' (45), while Rate takes digits, backspace
		/// and '%' (37). The length caps are 6 characters, or 7 with a leading '-', for AcItem and
		/// Rate, and 3 or 4 for AcItemName. At the cap a key is dropped unless text is selected,
		/// since typing would then replace the selection.
		/// </summary>
		private void FlexGrid_KeyPressEdit(object eventSender, KeyPressEditEventArgs eventArgs)
		{
			// グリッド編集を半角英数専用に変更
			C1FlexGrid ctl = (C1FlexGrid) eventSender;
			int i = eventArgs.Col;
			if ((i == ctl.Cols.IndexOf("AcItem")))
			{
				if ((eventArgs.KeyChar < 48) || (eventArgs.KeyChar > 57))
				{
					if ((eventArgs.KeyChar != 8) && (eventArgs.KeyChar != 45))
					{
						//18/4/7 削除キー以外は処理ブロック
						eventArgs.Handled = true;
					}
				}
				if (eventArgs.KeyChar != 8)
				{
					//文字数による入力規制
					if ((ctl.Editor.Text.StartsWith("-") && ctl.Editor.Text.Length >= 7) || (ctl.Editor.Text.StartsWith("-") == false && ctl.Editor.Text.Length >= 6))
					{
						//マイナス入力済で最大文字桁数に到達
						TextBox editTb = (TextBox) ctl.Editor;
						if ((editTb.SelectionLength == 0))
						{
							//選択していない時のみ
							eventArgs.Handled = true;
						}
					}
				}
				// 科目設定区分名称
			}
			else if ((i == ctl.Cols.IndexOf("AcItemName")))
			{
				if ((eventArgs.KeyChar < 48) || (eventArgs.KeyChar > 57))
				{
					if ((eventArgs.KeyChar != 8) && (eventArgs.KeyChar != 45))
					{
						//18/4/7 削除キー以外は処理ブロック
						eventArgs.Handled = true;
					}
				}
				if (eventArgs.KeyChar != 8)
				{
					//文字数による入力規制
					if ((ctl.Editor.Text.StartsWith("-") && ctl.Editor.Text.Length >= 4) || (ctl.Editor.Text.StartsWith("-") == false && ctl.Editor.Text.Length >= 3))
					{
						//マイナス入力済で最大文字桁数に到達
						TextBox editTb = (TextBox) ctl.Editor;
						if ((editTb.SelectionLength == 0))
						{
							//選択していない時のみ
							eventArgs.Handled = true;
						}
					}
				}
				// レート
			}
			else if ((i == ctl.Cols.IndexOf("Rate")))
			{
				if ((eventArgs.KeyChar < 48) || (eventArgs.KeyChar > 57))
				{
					if ((eventArgs.KeyChar != 8) && (eventArgs.KeyChar != 37))
					{
						//18/4/7 削除キー以外は処理ブロック
						eventArgs.Handled = true;
					}
				}
				if (eventArgs.KeyChar != 8)
				{
					//文字数による入力規制
					if ((ctl.Editor.Text.StartsWith("-") && ctl.Editor.Text.Length >= 7) || (ctl.Editor.Text.StartsWith("-") == false && ctl.Editor.Text.Length >= 6))
					{
						//マイナス入力済で最大文字桁数に到達
						TextBox editTb = (TextBox) ctl.Editor;
						if ((editTb.SelectionLength == 0))
						{
							//選択していない時のみ
							eventArgs.Handled = true;
						}
					}
				}
				// 備考
			}
			else if ((i == ctl.Cols.IndexOf("Note")))
			{
				// Note is capped at 60 Shift_JIS bytes, and a hiragana character counts 2 bytes.
				// With 59 bytes already typed, a hiragana key is dropped while a single ASCII
				// letter still fits.
				if (eventArgs.KeyChar != 8)
				{
					//バイト制御
					Object byteSize = Encoding.GetEncoding("Shift_JIS").GetByteCount(ctl.Editor.Text);
					Object inputByteSize = Encoding.GetEncoding("Shift_JIS").GetByteCount(eventArgs.KeyChar.ToString());
					if ((int) byteSize + (int) inputByteSize > 60)
					{
						eventArgs.Handled = true;
					}
				}
			}
		}

		/// <summary>	
		/// セルに文字が入りエンターキーを打ったときの処理
		/// </summary>
		/// <param name="sender">イベント発生オブジェクト</param>
		/// <param name="e">イベントパラメータ</param>
		/// <remarks></remarks>
		private void FlexGrid_EnterCell(System.Object eventSender, RowColEventArgs eventArgs)
		{
			//IMEコントロール
			C1FlexGrid ctl = (C1FlexGrid) eventSender;
			if (ctl.Row < ctl.Rows.Fixed || ctl.Row > ctl.Rows.Count)
			{
				eventArgs.Cancel = true;
				ctl.Row = -1;
			}
			else
			{
				// kva is taken before the cell rewrites below, so it keeps the text as it was on
				// entry. The validation handlers restore that text.
				kva = Conversions.ToString(ctl[eventArgs.Row, eventArgs.Col]);
				int i = eventArgs.Col;
				if (i == ctl.Cols.IndexOf("Note"))
				{
					ctl.ImeMode = ImeMode.Hiragana;
				}
				else if (i == ctl.Cols.IndexOf("AcItem"))
				{
					ctl.ImeMode = ImeMode.Off; // 半角数字入力
					// The AcItem text is rewritten as an integer on entry, so "0012" becomes 12.
					ctl[eventArgs.Row, eventArgs.Col] = Conversions.ToInteger(ctl[eventArgs.Row, eventArgs.Col].ToString());
				}
				else if (i == ctl.Cols.IndexOf("Rate"))
				{
					ctl.ImeMode = ImeMode.Off; // 半角数字入力
					// グリッドに金額を設定したとき、符号変換を行う
					string wytst = ctl[eventArgs.Row, eventArgs.Col].ToString();
					if (wytst.Contains("%"))
					{
						ctl[eventArgs.Row, eventArgs.Col] = ctl[eventArgs.Row, eventArgs.Col].ToString().Replace("-","");
					}
					else
					{
						// A plain Rate number is negated on every entry, so 500 becomes -500 and
						// entering the cell again gives 500. A value containing % only loses its
						// minus signs.
						int wTotal = Conversions.ToInteger(wytst) * -1;
						ctl[eventArgs.Row, eventArgs.Col] = wTotal;
					}
				}
				else if (i == ctl.Cols.IndexOf("AcItemName"))
				{
					ctl.ImeMode = ImeMode.Off; // IMEコントロール
				}
			}
		}
		private void FlexGrid_EditChanged(System.Object eventSender, RowColEventArgs eventArgs)
		{
		}
		/// <summary>
		/// When the editor is a TextBox and its text grows past 60 bytes as counted by
		/// w.EtcFunction, it is cut to 60 with the same helper set.
		/// </summary>
		private void FlexGrid_EditChanged_Note(object eventSender, System.EventArgs eventArgs)
		{
			C1FlexGrid ctl = (C1FlexGrid) eventSender;
			System.Windows.Forms.TextBox editTb = ctl.Editor as System.Windows.Forms.TextBox;
			if (editTb != null && w.EtcFunction.GetByteSizeFromString(editTb.Text) > 60)
			{
				editTb.Text = w.EtcFunction.GetLeftBString(editTb.Text, 60);
			}
		}
		/// <summary>
		/// セルに文字が入力し終わるときのバリデーション
		/// </summary>
		/// <param name="sender">イベント発生オブジェクト</param>
		/// <param name="e">イベントパラメータ</param>
		/// <remarks></remarks>
		private bool FlexGrid_ValidatingEdit(object eventSender, RowColEventArgs eventArgs)
		{
			bool result = true;
			C1FlexGrid ctl = (C1FlexGrid) eventSender;
			int i = eventArgs.Col;
			if (i == ctl.Cols.IndexOf("AcItem"))
			{
				string strText = Conversions.ToString(ctl[eventArgs.Row, eventArgs.Col]);
                // 勘定科目の場合
				if (!IsNumeric(strText)) // 数値
				{
                    MessageBox.Show(strText + "は半角数字ではありません。", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
					ctl[eventArgs.Row, eventArgs.Col] = kva;
					result = false;
				}
			}
			else if (i == ctl.Cols.IndexOf("Rate"))
			{
				string strText = ((object) ctl[eventArgs.Row, eventArgs.Col]).ToString();
				if (strText.EndsWith("%"))
				{
					// 率の場合、最大値は︑100％になる様に処理ブロック
					int blValue;
					// A percentage is made absolute and capped at 100, and 0% empties the cell.
					// For example, "-150%" becomes "100%" and "-20%" becomes "20%".
					if (int.TryParse(strText.Replace("%", ""), out blValue))
					{
						blValue = Math.Abs(blValue);
						if (blValue == 0)
						{
							ctl[eventArgs.Row, eventArgs.Col] = "";
						}
						else
						{
							if (blValue > 100)
							{
								blValue = 100;
							}
							ctl[eventArgs.Row, eventArgs.Col] = blValue + "%";
						}
					}
					else
					{
						MessageBox.Show(strText + "は正しい数字ではありません。" + Constants.vbLf + Constants.vbLf + "半角数字で入力してください。", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
						ctl[eventArgs.Row, eventArgs.Col] = kva;
						result = false;
					}
				}
				else if (IsNumeric(strText))
				{
					// 数値？
					double acRate = Math.Abs(Conversions.ToInteger(strText));
					double totalValue = Math.Abs(ToInteger(Conversions.ToString(ctl[eventArgs.Row, ctl.Cols.IndexOf("AcItem")])));
					if (acRate > totalValue)
					{
						acRate = totalValue;
					}
					ctl[eventArgs.Row, eventArgs.Col] = acRate.ToString("0"); 
				}
				else
				{
					MessageBox.Show(strText + "は正しい数字ではありません。" + Constants.vbLf + Constants.vbLf + "半角数字で入力してください。", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
					ctl[eventArgs.Row, eventArgs.Col] = kva;
					result = false;
				}
			}
			else if (i == ctl.Cols.IndexOf("AcItemName"))
			{
				string strText = Conversions.ToString(ctl[eventArgs.Row, eventArgs.Col]);
				// A null cell is turned into "" before IsNumeric checks it.
				if (strText == null)
				{
					strText = "";
				}
				if (!IsNumeric(strText)) // 数値
				{
                    MessageBox.Show(strText + "は半角数字ではありません。", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
					ctl[eventArgs.Row, eventArgs.Col] = kva;
					result = false;
				}
			}
			return result;
		}
		/// <summary>
		/// Runs only for rows whose AcItem is negative. If Rate is neither empty nor "0",
		/// AcItemName parses below zero, or both, a Yes/No box shows those values. Answering No
		/// puts kva back into the edited cell. The number after 行 in the message is the AcItem
		/// value, not the grid row index.
		/// </summary>
		private void FlexGrid_ValidatedEdit(System.Object eventSender, RowColEventArgs eventArgs)
		{
			C1FlexGrid ctl = (C1FlexGrid) eventSender;
			int intRowTag = ToInteger(Conversions.ToString(ctl[eventArgs.Row, ctl.Cols.IndexOf("AcItem")]));
			string strAcUnit = Conversions.ToString(ctl[eventArgs.Row, ctl.Cols.IndexOf("Rate")]);
			string strValue = Conversions.ToString(ctl[eventArgs.Row, ctl.Cols.IndexOf("AcItemName")]);
			if (intRowTag < 0)
			{
				// 科目率が設定されているか
				bool rateSet = false;
				if (!strAcUnit.Equals("") && !strAcUnit.Equals(0.ToString("0")))
				{
					rateSet = true;
				}
				bool valueMinus = Conversions.ToDouble(strValue) < 0;
				if (rateSet && valueMinus)
				{
					if (MessageBox.Show("行" + intRowTag.ToString("0") + Constants.vbCrLf + Constants.vbCrLf + "科目率は「" + strAcUnit + "」、金額は「" + strValue + "」です。" + Constants.vbCrLf + "宜しいですか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk) == System.Windows.Forms.DialogResult.Yes)
					{
					}
					else
					{
						ctl[eventArgs.Row, eventArgs.Col] = kva;
					}
				}
				else if (rateSet)
				{
					if (MessageBox.Show("行" + intRowTag.ToString("0") + Constants.vbCrLf + Constants.vbCrLf + "科目率は「" + strAcUnit + "」です。" + Constants.vbCrLf + "宜しいですか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk) == System.Windows.Forms.DialogResult.Yes)
					{
					}
					else
					{
						ctl[eventArgs.Row, eventArgs.Col] = kva;
					}
				}
				else if (valueMinus)
				{
                    if (MessageBox.Show("行" + intRowTag.ToString("0") + Constants.vbCrLf + Constants.vbCrLf + "金額は「" + strValue + "」です。" + Constants.vbCrLf + "宜しいですか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk) == System.Windows.Forms.DialogResult.Yes)
					{
					}
					else
					{
						ctl[eventArgs.Row, eventArgs.Col] = kva;
					}
				}
			}
		}
		private void FlexGrid_SortSetting(object eventSender, SortColEventArgs eventArgs)
		{
			// The grid's own sort is cancelled so the order always comes from SortDetails.
			eventArgs.Cancel = true;
			SortDetails();
		}
		private void FlexGrid_AfterSort(System.Object eventSender, SortColEventArgs eventArgs)
		{
		}

		private void FlexGrid_BeforeMouseDown(object eventSender, BeforeMouseDownEventArgs eventArgs)
		{
			if ((kum == 2))
			{
				return;
			}
		}
		private void FlexGrid_KeyDown(object eventSender, System.Windows.Forms.KeyEventArgs eventArgs)
		{
			if ((kum == 2))
			{
				return;
			}
		}
	}

}
