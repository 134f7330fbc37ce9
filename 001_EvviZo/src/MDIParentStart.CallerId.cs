/*
 * Caller-ID support for the MDI parent form. Two serial ports deliver lines ending in CR LF, and
 * matching lines are marshalled to ShowIncomingCall on the UI thread. A client sends a call to the
 * main instance as a UTF-8 UDP datagram, and the main instance shows it through ShowRelayedCall.
 * BuildCallHistoryInsertSql turns the buffered _callerLines into INSERT text for the call-history
 * table, skipping lines that are malformed, too old or already present. Two registry-driven
 * settings and a customer-button handler complete the form's call handling.
 */
using C1.Win.C1Chart;
using C1.Win.C1FlexGrid;
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.IO.Ports;
using System.Net;
using System.Net.NetworkInformation;
using System.Net.Sockets;
using System.Runtime.CompilerServices;
using System.Text;
using System.Threading;
using System.Windows.Forms;
using w;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	public partial class MDIParentStart : System.Windows.Forms.Form
	{

		/// <summary>
		/// Returns INSERT statements concatenated into one string, or an empty string when no line
		/// qualifies. The history table is loaded into memory only to detect duplicates, and none
		/// of the edits made to it are written back.
		/// </summary>
		private string BuildCallHistoryInsertSql()
		{
			string s = null;
			var sb = new StringBuilder();

			DataTable dt = new DataTable();
			using (var adps = new System.Data.SqlClient.SqlDataAdapter(global::g.kk.ypv() + global::w.ac.TBL_CALLHISTORY, global::w.ac.ConnectionString1))
			{
				adps.Fill(dt);
			}

			foreach (DataRow dr in dt.Rows)
			{

				//電話番号
				if (!Information.IsDBNull(dr[global::g.kk.adpd()]))
				{
					s = Conversions.ToString(dr[global::g.kk.adpd()]);
				}
				else
				{
					s = "";
				}

				//数字のみの形式に変換する
				if (Operators.CompareString(s, "", false) != 0)
				{

					// A non-empty stored value has three substrings removed, so the duplicate
					// filter compares it in the same reduced form.
					s = s.Replace(global::g.kk.adko(), "").Replace(global::g.kk.adkp(), "").Replace(global::g.kk.xtr(), "");

				}
				else
				{
					// When the stored value is empty, one is rebuilt from the row's date column,
					// weekday and area, giving the duplicate filter something to match against.
					try
					{
						string st;
						if (!Information.IsDBNull(dr[global::g.kk.adpe()]))
						{
							st = Conversions.ToString(dr[global::g.kk.adpe()]);
						}
						else
						{
							st = "";
						}
						if (Information.IsDate(st))
						{
							string sw;
							if (!Information.IsDBNull(dr[global::g.kk.adpf()]))
							{
								sw = Conversions.ToString(dr[global::g.kk.adpf()]);
							}
							else
							{
								sw = "";
							}
							string sm = sw;
							DateTime dtm;
							dtm = Conversions.ToDate(st);
							// With the default Sunday start, Weekday returns 1 to 7, so
							// subtracting 1 gives a digit from 0 (Sunday) to 6.
							s = dtm.ToString(global::g.kk.adpg()) + Conversions.ToString(DateAndTime.Weekday(Conversions.ToDate(st)) - 1) + Conversions.ToDate(st).ToString(global::g.kk.adph()) + sm.Replace(global::g.kk.yif(), "");
						}
					}
					catch (Exception ex)
					{
						ProjectData.SetProjectError(ex);
						Exception e_Renamed = ex;
						ProjectData.ClearProjectError();
						// A row whose date or area can't be read keeps its original value, because
						// the write-back below is skipped.
						continue;
					}
				}
				dr[global::g.kk.adpd()] = s;

			}

			string str = null;
			List<string> lstK = new List<string>();

			// Lines shorter than 10 characters are dropped, because the fields below are read at
			// fixed offsets up to index 9.
			for (int i = 0; i <= _callerLines.Count - 1; i++)
			{
				str = _callerLines[i].Trim();
				if (str.Length >= 10)
				{
					lstK.Add(str);
				}
			}

			int nYear = DateAndTime.Today.Year;

			for (int i = 0; i <= lstK.Count - 1; i++)
			{
				str = lstK[i].Trim();
				if (str.Length >= 10)
				{
					// Fixed layout: characters 0-1 and 2-3 form the month and day parts of the
					// date string, 5-6 and 7-8 are hour and minute, and index 4 is not read here.
					string ss = str.Substring(0, 2);
					string sd = str.Substring(2, 2);
					string sh = str.Substring(5, 2);
					string sn = str.Substring(7, 2);
					try
					{
						// A field fails if it isn't numeric, equals zfk, or exceeds its limit (12,
						// 31, 24, 60). Any failure, including a conversion exception, skips the
						// line.
						if (!Versioned.IsNumeric(ss) || Operators.CompareString(ss, (string)global::g.kk.zfk(), false) == 0 || Conversions.ToInteger(ss) > 12 || !Versioned.IsNumeric(sd) || Operators.CompareString(sd, (string)global::g.kk.zfk(), false) == 0 || Conversions.ToInteger(sd) > 31 || !Versioned.IsNumeric(sh) || Conversions.ToInteger(sh) > 24 || !Versioned.IsNumeric(sn) || Conversions.ToInteger(sn) > 60)
						{
							continue;
						}
					}
					catch (Exception ex)
					{
						ProjectData.SetProjectError(ex);
						Exception e_Renamed = ex;
						ProjectData.ClearProjectError();
						continue;
					}
					string sYMD = "";
					int n = global::w.ClinicSettings.h();
					try
					{
						// If a line's month exceeds the previous line's, the year is taken as last
						// year. nYear is never reset, so later lines keep it. Example: "01..."
						// followed by "12..." puts the second line in the prior year.
						if (i > 0 && Conversions.ToInteger(ss) > Conversions.ToInteger(lstK[i - 1].Substring(0, 2)))
						{
							nYear = DateAndTime.Today.Year - 1;
						}
						sYMD = Conversions.ToString(nYear) + global::g.kk.xpw() + ss + global::g.kk.xpw() + sd;
					}
					catch (Exception ex)
					{
						ProjectData.SetProjectError(ex);
						Exception e_Renamed = ex;
						ProjectData.ClearProjectError();
						continue;
					}

					// Keeps dates no more than n-1 days old. With n = 7, a date 6 days back gives
					// 6 > 6, which is false, so it is kept. A date 7 days back is skipped.
					if (!Information.IsDate(sYMD) || DateAndTime.DateDiff(DateInterval.Day, Conversions.ToDate(sYMD), DateAndTime.Today) > n - 1)
					{
						continue;
					}

					//同じものはデータベースに登録しない
					if (dt.Select(global::g.kk.adpi() + EscapeQuotedText(str) + global::g.kk.ydw()).Length > 0)
					{
						// Rows added at the end of each pass join dt, so a line repeated within
						// the same batch is also rejected here.
						continue;
					}

					string sId = "";
					try
					{
						// Everything from index 9 onward is the caller identifier. An empty
						// identifier skips the line.
						sId = str.Substring(9).TrimEnd();
					}
					catch (Exception ex)
					{
						ProjectData.SetProjectError(ex);
						Exception e_Renamed2 = ex;
						ProjectData.ClearProjectError();
						continue;
					}
					if (sId.Length == 0)
					{
						continue;
					}

					// The call time combines the rebuilt date with the hour and minute taken from
					// the line.
					string sJikan = sYMD + global::g.kk.xtr() + sh + global::g.kk.zfm() + sn + global::g.kk.adka();
					string sTel = "";
					string sPrefix = "";
					string sCityCode = "";
					string sArea = "";
					string sCustNo = "";
					string sRemarks = "";
					try
					{
						// Non-numeric identifiers get no phone or city data. Only the zch value
						// maps to adjc; every other value, including the three tested explicitly,
						// maps to adjb.
						if (!Versioned.IsNumeric(sId))
						{
							sTel = "";
							sPrefix = "";
							sCityCode = "";
							if (Operators.CompareString(sId, global::g.kk.acia(), false) == 0 || Operators.CompareString(sId, global::g.kk.ablt(), false) == 0 || Operators.CompareString(sId, global::g.kk.yex(), false) == 0)
							{
								sArea = global::g.kk.adjb();
							}
							else if (Operators.CompareString(sId, (string)global::g.kk.zch(), false) == 0)
							{
								sArea = global::g.kk.adjc();
							}
							else
							{
								sArea = global::g.kk.adjb();
							}
							sCustNo = "";
							sRemarks = "";
						}
						else
						{
							string strArea = "";
							//区域判定
							var ra = FindCustomerByBarcode(sId, ref strArea);
							// No customer match falls back to the friend lookup. Each lookup fills
							// strArea through its ref argument.
							if (ra == null || ra.Length == 0)
							{
								sTel = "";
								sPrefix = "";
								ra = FindFriendByBarcode(sId, ref strArea);
								if (ra == null || ra.Length == 0)
								{
									// When neither lookup matches, the area column holds the raw
									// identifier.
									sCityCode = global::g.kk.adjd();
									sArea = sId;
									sCustNo = "";
									sRemarks = "";
								}
								else
								{
									sCityCode = Conversions.ToString(ra[0][global::g.kk.adje()]);
									sArea = strArea;
									sCustNo = Conversions.ToString(ra[0][global::g.kk.adjf()]);
									sRemarks = Conversions.ToString(ra[0][global::g.kk.adjg()]);
								}
							}
							else
							{
								sTel = Conversions.ToString(ra[0][global::g.kk.aauf()]);
								// The city code is two customer columns joined with no separator.
								sCityCode = Conversions.ToString(ra[0][global::g.kk.zqk()]) + Conversions.ToString(ra[0][global::g.kk.zql()]);
								sArea = strArea;
								// Up to three customer numbers are joined with ypo; a fourth row
								// appends adji and stops. Example: five rows give
								// n0+ypo+n1+ypo+n2+adji.
								for (int j = 0; j <= ra.Length - 1; j++)
								{
									if (j == 0)
									{
										sPrefix = Conversions.ToString(ra[j][global::g.kk.yhm()]);
										sCustNo = Conversions.ToString(ra[j][global::g.kk.yhn()]);
									}
									else if (j < 3)
									{
										sCustNo = sCustNo + global::g.kk.ypo() + Conversions.ToString(ra[j][global::g.kk.yhn()]);
									}
									else
									{
										sCustNo = sCustNo + global::g.kk.adji();
										break;
									}
								}
								sRemarks = global::g.kk.adjj();
							}
						}

					}
					catch (Exception ex)
					{
						ProjectData.SetProjectError(ex);
						Exception e_Renamed = ex;
						ProjectData.ClearProjectError();
						continue;
					}

					// Every value passes through EscapeQuotedText before it is placed between the
					// quote literals.
					sb.Append(global::g.kk.zej() + global::w.ac.TBL_CALLHISTORY);
					sb.Append(global::g.kk.yht() + global::g.kk.adpe() + global::g.kk.adnd() + global::g.kk.adne());
					sb.Append(global::g.kk.adnf() + global::g.kk.adng() + global::g.kk.adnh() + global::g.kk.adni() + global::g.kk.adnj() + global::g.kk.adnk() + global::g.kk.zfh());
					sb.Append(global::g.kk.ydw() + EscapeQuotedText(sJikan) + global::g.kk.ydw());//時間
					sb.Append(global::g.kk.zfi() + EscapeQuotedText(sTel) + global::g.kk.ydw());
					sb.Append(global::g.kk.zfi() + EscapeQuotedText(sPrefix) + global::g.kk.ydw());
					sb.Append(global::g.kk.zfi() + EscapeQuotedText(sCityCode) + global::g.kk.ydw());

					sb.Append(global::g.kk.zfi() + EscapeQuotedText(sArea) + global::g.kk.ydw());
					sb.Append(global::g.kk.zfi() + EscapeQuotedText(sCustNo) + global::g.kk.ydw());
					sb.Append(global::g.kk.zfi() + EscapeQuotedText(sRemarks) + global::g.kk.ydw());
					sb.Append(global::g.kk.zfi() + EscapeQuotedText(str) + global::g.kk.ydw());
					sb.Append(global::g.kk.adpj() + global::g.kk.ytg());
					// DoEvents lets the UI process messages during a long batch.
					System.Windows.Forms.Application.DoEvents();

					// The new row enters dt so the duplicate filter sees it for the remaining
					// lines.
					DataRow dr = dt.NewRow();
					dr[global::g.kk.adpe()] = sJikan;
					dr[global::g.kk.adpk()] = sTel;
					dr[global::g.kk.adpl()] = sPrefix;
					dr[global::g.kk.adpm()] = sCityCode;
					dr[global::g.kk.adpf()] = sArea;
					dr[global::g.kk.adpn()] = sCustNo;
					dr[global::g.kk.adpo()] = sRemarks;
					dr[global::g.kk.adpd()] = str;
					dr[global::g.kk.adpp()] = global::g.kk.adpq();
					dt.Rows.Add(dr);
				}
			}

			return sb.ToString();
		}

		/// <summary>
		/// Doubles single quotes, which works both for SQL literals and for DataTable filter
		/// expressions. Null becomes an empty string.
		/// </summary>
		private static string EscapeQuotedText(string value)
		{
			return value == null ? "" : value.Replace("'", "''");
		}

		/// <summary>
		/// A stored registry value overrides detection: true only when it equals zaf. Without one,
		/// the result comes from the OS version.
		/// </summary>
		private bool CheckOsSetting()
		{

			bool bRet = false;
			string s = global::w.EtcFunction.GetRegValue(global::g.kk.zac(), ac.wB, "");

			if (Operators.CompareString(s, "", false) == 0)
			{

				var osv = System.Environment.OSVersion;
				// Only version 6.1 yields true. Every other major or minor version leaves bRet
				// false.
				switch (osv.Version.Major - 6)
				{
					

					case 0:
						{
							if (osv.Version.Minor == 1)
							{ 
								bRet = true;
							}
							else if ((osv.Version.Minor == 2) | (osv.Version.Minor == 3))
							{
								bRet = false;
							}
							break;
						}
					case 1:
						{
							break;
						}
					case 2:
						{
							break;
						}
					case 3:
						{
							break;
						}
					case 4:
						{
							bRet = false;
							break;
						}
				}
			}
			else
			{
				bRet = Operators.CompareString(s, global::g.kk.zaf(), false) == 0;
			}
			return bRet;
		}

		//横座標取得
		private int GetHorizontalPosition()
		{
			// Maps the registry choice to an x position of 200, 500 or 800. The default and any
			// unknown value give 200.
			int nRet = 200;

			string s = global::w.EtcFunction.GetRegValue(global::g.kk.zac(), global::w.ac.wU, global::g.kk.aago());

			if (Operators.CompareString(s, global::g.kk.aago(), false) == 0)
			{
				nRet = 200;
			}
			else if (Operators.CompareString(s, global::g.kk.adpb(), false) == 0)
			{
				nRet = 500;
			}
			else if (Operators.CompareString(s, global::g.kk.adpc(), false) == 0)
			{
				nRet = 800;
			}
			else
			{
				nRet = 200;
			}

			return nRet;
		}

		private void SerialPort1_DataReceived(object sender, SerialDataReceivedEventArgs e)
		{
			var com = (SerialPort)sender;
			// Reads exactly what is buffered; a line may arrive over several events, so bytes
			// accumulate in _sendBuffer until CR LF ends it.
			byte[] b = new byte[com.BytesToRead - 1 + 1];
			com.Read(b, 0, b.GetLength(0));

			_sendBuffer.AddRange(b);


			// A line is complete only when the last two bytes are CR LF and more than two bytes
			// are buffered. A lone CR LF stays in the buffer and leads the next line.
			if (_sendBuffer.Count > 2 && _sendBuffer[_sendBuffer.Count - 2] == 13 & _sendBuffer[_sendBuffer.Count - 1] == 10)
			{
				_sendText = Encoding.GetEncoding(global::g.kk.adnr()).GetString(_sendBuffer.ToArray());
				global::w.EtcFunction.WriteTextLog(DateAndTime.Now.ToString(global::g.kk.adns()) + global::g.kk.adnt() + _sendText);
				if (_sendText.StartsWith(global::g.kk.adnv()))
				{
					// DataReceived runs off the UI thread, so Invoke marshals the text and blocks
					// until the form handles it.
					Invoke(new Delegate_DispCalling(this.ShowIncomingCall), _sendText);
				}
				// The buffer is cleared for every completed line, whether or not it had the
				// prefix.
				_sendBuffer.Clear();
			}
		}

		/// <summary>
		/// Works like SerialPort1_DataReceived, but uses its own buffer, text field and adnu
		/// prefix, so the two ports never mix partial lines.
		/// </summary>
		private void SerialPort2_DataReceived(object sender, SerialDataReceivedEventArgs e)
		{
			var com = (SerialPort)sender;

			byte[] b = new byte[com.BytesToRead - 1 + 1];
			com.Read(b, 0, b.GetLength(0));

			_lastBuffer.AddRange(b);


			if (_lastBuffer.Count > 2 && _lastBuffer[_lastBuffer.Count - 2] == 13 & _lastBuffer[_lastBuffer.Count - 1] == 10)
			{
				_lastTelNo = Encoding.GetEncoding(global::g.kk.adnr()).GetString(_lastBuffer.ToArray());
				global::w.EtcFunction.WriteTextLog(DateAndTime.Now.ToString(global::g.kk.adns()) + global::g.kk.adnt() + _lastTelNo);
				if (_lastTelNo.StartsWith(global::g.kk.adnu()))
				{
					Invoke(new Delegate_DispCalling(this.ShowIncomingCall), _lastTelNo);
				}
				_lastBuffer.Clear();
			}
		}

		private void CustomerButton_Click(object sender, EventArgs e)
		{

			// The button's Tag holds the customer number to show.
			string s = Conversions.ToString(((Button)sender).Tag);
			if (mode == MODE_CUSTINFO)
			{
				// 顧客情報モード
				childFormCustInfo.DispCustData_AnotherForm(s);
			}
			else if (mode == MODE_ACCOUNT)
			{
				// 会計モード
				if (childFormAccount.ConfirmLeave())
				{
					// Account mode switches only when the account form's ConfirmLeave returns
					// true. Otherwise the current form stays.
					m_cust_no_selected = s;
					mode = MODE_CUSTINFO;
					ChangeChildForm();
				}
			}
			else
			{
				m_cust_no_selected = s;
				mode = MODE_CUSTINFO;
				ChangeChildForm();
			}
		}



		//クライアント版（main_Clientで使用）
		//-------------------------------------------------
		//UDPでmainへ送信
		private void SendToMainByUdp(string sHai16, string sCno)
		{

			try
			{

				// Sends one UTF-8 datagram, sHai16 + zae + sCno, which UdpReceiveCallback on the
				// main instance decodes as UTF-8.
				string sIp = global::g.kk.adju();
				string sPort = global::w.ClinicSettings.GetUdpPort();
				var byt = System.Text.Encoding.UTF8.GetBytes(sHai16 + global::g.kk.zae() + sCno);

				using (var udp = new System.Net.Sockets.UdpClient())
				{
					udp.Send(byt, byt.Length, sIp, Conversions.ToInteger(sPort));
					udp.Close();
				}
			}
			catch (Exception ex)
			{
				// Any failure, including a non-numeric port, is discarded, so a send that fails
				// produces no message.
				ProjectData.SetProjectError(ex);
				Exception e_Renamed = ex;
				ProjectData.ClearProjectError();
			}

		}



		//Main用
		//-------------------------------------------------
		private void StartUdpReceive()
		{

			// The timer is created once and not started here.
			if (_callingTimer == null)
			{
				_callingTimer = new System.Windows.Forms.Timer();
				_callingTimer.Interval = 400;
				_callingTimer.Tick += this.CallingTimer_Tick;
			}

			// An existing client means a listener is already running, so repeated calls don't bind
			// twice. After a failed bind, _udpClient stays null and the next call retries.
			if (_udpClient != null)
			{
				return;
			}
			string sPort = "";
			try
			{
				sPort = global::w.ClinicSettings.GetUdpPort();
				// Binds on all local addresses at the configured port.
				System.Net.IPEndPoint iep = new System.Net.IPEndPoint(System.Net.IPAddress.Any, Conversions.ToInteger(sPort));
				_udpClient = new System.Net.Sockets.UdpClient(iep);
				_udpClient.BeginReceive(new System.AsyncCallback(this.UdpReceiveCallback), _udpClient);
			}
			catch (SocketException ex)
			{
				ProjectData.SetProjectError(ex);
				SocketException e = ex;
				string sMes = "";
				// The _portInUseError code gets its own message naming the port; any other socket error
				// shows its code and text.
				if (e.ErrorCode == _portInUseError)
				{
					sMes = global::g.kk.adjm();
					sMes = sMes + global::g.kk.adjn() + sPort;
					sMes = sMes + global::g.kk.ypq();
					sMes = sMes + global::g.kk.adjo();
				}
				else
				{
					sMes = global::g.kk.adjp() + Conversions.ToString(e.ErrorCode);
					sMes = sMes + global::g.kk.adjn() + sPort;
					sMes = sMes + global::g.kk.adjq() + e.Message;
				}
				System.Windows.Forms.MessageBox.Show(global::g.kk.adjr() + sMes, global::g.kk.adjs(), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation);
				ProjectData.ClearProjectError();
			}
			catch (Exception ex)
			{
				// Other failures, such as a port setting that can't be converted, show their
				// message.
				ProjectData.SetProjectError(ex);
				Exception rc = ex;
				System.Windows.Forms.MessageBox.Show(global::g.kk.adjt() + rc.Message, global::g.kk.adjs(), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk);
				ProjectData.ClearProjectError();
			}

		}

		//受信
		private void UdpReceiveCallback(IAsyncResult iar)
		{
			try
			{
				// Runs on a thread-pool thread. Each datagram is read here, and the next receive
				// is armed only afterwards.
				var udp = (System.Net.Sockets.UdpClient)iar.AsyncState;
				System.Net.IPEndPoint iep = null;
				byte[] ret;
				try
				{
					ret = udp.EndReceive(iar, ref iep);
				}
				catch (SocketException ex)
				{
					ProjectData.SetProjectError(ex);
					SocketException e = ex; // 中断されました

					ProjectData.ClearProjectError();
					// A socket error or a closed client returns without re-arming, which ends the
					// receive loop.
					return;
				}
				catch (ObjectDisposedException ex)
				{
					ProjectData.SetProjectError(ex);
					ObjectDisposedException e = ex; // UdpClientは閉じられました
					ProjectData.ClearProjectError();
					return;
				}

				string str = System.Text.Encoding.UTF8.GetString(ret);
				// Invoke waits for the UI thread, so later datagrams remain queued in the socket
				// until this one has been shown.
				Invoke(new System.Action<string>(this.ShowRelayedCall), str);


				//非同期受信を開始する
				udp.BeginReceive(new System.AsyncCallback(this.UdpReceiveCallback), udp);
			}
			catch (Exception ex)
			{
				// If Invoke or re-arming throws, the loop also stops, because BeginReceive is not
				// reached.
				ProjectData.SetProjectError(ex);
				Exception e_Renamed = ex; // それ以外のエラー
				ProjectData.ClearProjectError();
			}

		}

	} //class
}// namespace
