/*
 * A dialog that drives a card reader/writer through the static RewriteCard API, with separate
 * read, write and cleaning panels. One constructor takes single comment strings and the other
 * takes comment lists and switches on multi mode. Button handlers either set the shared
 * RewriteCard.sBln_RWCancel flag or pass to the show_read/show_write routines, and
 * set_rw_def_status opens the port and steps the device through its setup calls. Helpers cut
 * comment text into pieces by encoded byte length, and a timer cycles images on a picture box as
 * an animation. RewriteCard.sBln_DLLActiveFlag is shared state: set_rw_def_status sets it when the
 * port opens, and closing the form uses it to decide whether to terminate.
 */
using EvviZo.My;
using EvviZo.My.Resources;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Data;
using System.Windows.Forms;
using System.Collections.Generic;
using System.Text;
using g;
using w;

namespace EvviZo
{
	public partial class DialogRewriteRW
	{

		private readonly string sTAG_000 = (string)kk.aust();
		private readonly string sTAG_001 = (string)kk.ausu();

		private string prm_object_name = "";
		private w.CustomerRecord prm_sSYSConfig;
		private w.PetRecord prm_sPrintConfig;

		private string sPRM_NAME = "";

		private int lCompPRM_Update = 0;
		/// <summary>
		/// Byte width that split_comment_lines uses for each piece; split_comment measures the
		/// pieces with setEnc.
		/// </summary>
		private int lColIndex_N = 26;

		bool pmbln_Paper = false;
		bool prmbln_Update = true;

		private DataTable prmDataTable;

		private int lCompPRM_RewriteCount = 0;
		private string wkPrmRSP = "";

		private string prmComment1 = "";
		private string prmComment2 = "";
		private string prmComment3 = "";

		private bool prmbln_Multi = false;

		/// <summary>
		/// These lists start empty, so a dialog built with single strings never holds null lists
		/// here; the list constructor replaces all three with the caller's lists.
		/// </summary>
		System.Collections.Generic.List<string> prmlstComment = new System.Collections.Generic.List<string>();
		System.Collections.Generic.List<string> prmlstComment3 = new System.Collections.Generic.List<string>();
		System.Collections.Generic.List<string> prmlstComment4 = new System.Collections.Generic.List<string>();

		System.Text.Encoding setEnc = System.Text.Encoding.GetEncoding((string)kk.zcx());

		/// <summary>
		/// C_p is the animation timer and B_pc the picture box it changes; both are null while no
		/// animation runs.
		/// </summary>
		private System.Windows.Forms.Timer C_p = null;
		private PictureBox B_pc = null;
		private int prmSelectIndex = -1;

		internal DialogRewriteRW(string param_object_name, w.CustomerRecord sSysConfig, w.PetRecord sPrintConfig, string comment1, string comment3, string comment2)
		{
			// The handlers are attached before InitializeComponent, so they are in place before
			// the controls exist and before Load can fire.
			Load += DialogRewriteRW_Load;
			Shown += DialogRewriteRW_Shown;
			this.FormClosed += new System.Windows.Forms.FormClosedEventHandler(DialogRewriteRW_FormClosed);
			InitializeComponent();

			this.prm_object_name = param_object_name;
			this.prm_sSYSConfig = sSysConfig;
			this.prm_sPrintConfig = sPrintConfig;
			this.prmComment2 = comment2;
			this.prmComment3 = comment3;
			this.prmComment1 = comment1;

		}

		/// <summary>
		/// Multi mode. lstComment1 is stored in prmlstComment, lstComment3 in prmlstComment3 and
		/// lstComment2 in prmlstComment4, and prmbln_Multi is set to true.
		/// </summary>
		internal DialogRewriteRW(string param_object_name, w.CustomerRecord sSysConfig, w.PetRecord sPrintConfig, System.Collections.Generic.List<string> lstComment1, System.Collections.Generic.List<string> lstComment3, System.Collections.Generic.List<string> lstComment2)
		{
			Load += DialogRewriteRW_Load;
			Shown += DialogRewriteRW_Shown;
			this.FormClosed += new System.Windows.Forms.FormClosedEventHandler(DialogRewriteRW_FormClosed);
			InitializeComponent();

			this.prm_object_name = param_object_name;
			this.prm_sSYSConfig = sSysConfig;
			this.prm_sPrintConfig = sPrintConfig;

			this.prmbln_Multi = true;

			this.prmlstComment3 = lstComment3;
			this.prmlstComment4 = lstComment2;
			this.prmlstComment = lstComment1;
		}

		private void DialogRewriteRW_FormClosed(object sender, System.Windows.Forms.FormClosedEventArgs e)
		{
			// The flag is cleared after CRWTerminate, so a later check does not terminate a second
			// time.
			if (RewriteCard.sBln_DLLActiveFlag == true)
			{
				RewriteCard.CRWTerminate();
				RewriteCard.sBln_DLLActiveFlag = false;
			}
		}


		private void btn_close_Click(object sender, EventArgs e)
		{
			// 画面終了
			this.Close();
		}

		private void btn_read_Click(object sender, EventArgs e)
		{
			// The two read buttons differ only in this flag: false here, true for btn_read_close,
			// before the same show_read call.
			this.pmbln_Paper = false;

			show_read();
		}

		private void btn_read_close_Click(object sender, EventArgs e)
		{
			this.pmbln_Paper = true;

			show_read();
		}

		private void Button3_Click(object sender, EventArgs e)
		{
			// Only the shared cancel flag is set here; the running operation has to see that flag
			// to stop.
			RewriteCard.sBln_RWCancel = true;
		}

		private void set_show_sttyp()
		{
			// sPRM_NAME is read after CheckItem() runs. Each matching value sets three visibility
			// switches: panel, mode1 and the multi next-date controls. A value that matches no
			// case leaves the current visibility unchanged.
			CheckItem();
			string sttyp = this.sPRM_NAME;
			switch (sttyp)
			{
				case var @case when @case == (string)kk.aaeb():
					{
						this.set_show_pannel(true);
						this.set_show_mode1(true);
						this.set_show_nextdate_multi(false);

						break;
					}

				case var case1 when case1 == (string)kk.aaec():
					{
						this.set_show_pannel(true);
						this.set_show_mode1(false);
						this.set_show_nextdate_multi(false);

						break;
					}

				case var case2 when case2 == (string)kk.aaed():
					{
						this.set_show_pannel(false);
						this.set_show_mode1(true);
						this.set_show_nextdate_multi(false);

						break;
					}

				case var case3 when case3 == (string)kk.aaee():
					{
						this.set_show_pannel(false);
						this.set_show_mode1(false);
						this.set_show_nextdate_multi(false);

						break;
					}

				case var case4 when case4 == (string)kk.alqv():
					{
						this.set_show_pannel(false);
						this.set_show_mode1(true);
						this.set_show_nextdate_multi(true);

						break;
					}

				case var case5 when case5 == (string)kk.ausg():
					{
						this.set_show_pannel(false);
						this.set_show_mode1(true);
						this.set_show_nextdate_multi(false);

						break;
					}

				case var case6 when case6 == (string)kk.aush():
					{
						this.set_show_pannel(false);
						this.set_show_mode1(false);
						this.set_show_nextdate_multi(true);

						break;
					}
			}
		}

		private void btn_write_Click(object sender, System.EventArgs e)
		{
			show_write();
		}

		/// <summary>
		/// Builds the chip number text. When ClinicSettings.IsChipNoTwoParts() is true, a non-empty second part is appended
		/// after a separator. Then a substitution list is applied.
		/// </summary>
		private string ChipNoFormat()
		{
			string ChipNo = "";

			if (ClinicSettings.IsChipNoTwoParts())
			{
				string upperChipNo = prm_sSYSConfig.x;
				string lowerChipNo = "";
				if (!string.IsNullOrEmpty(prm_sSYSConfig.mh))
				{
					lowerChipNo = (string)kk.yly() + prm_sSYSConfig.mh;
				}
				else
				{
					lowerChipNo = "";
				}

				ChipNo = upperChipNo + lowerChipNo;
			}
			else
			{
				ChipNo = prm_sSYSConfig.x;
			}

			string aft_bef = ClinicSettings.GetRewriteNameReplace();



			// The list from ClinicSettings.GetRewriteNameReplace() is comma separated. Each entry gives the character to find as
			// its first character and its replacement as its second, and any further characters
			// are ignored.
			string[] strBefAft = aft_bef.Split(',');


			for (int i = 0; i <= strBefAft.Length - 1; i++)
			{
				string wkBefAft = strBefAft[i];

				// Entries that are empty or shorter than two characters are skipped. Substitutions
				// run in list order on the running result, so the list "ab,bc" turns "a" into "b"
				// and then into "c".
				if (wkBefAft == "" | wkBefAft.Length < 2)
				{
					continue;
				}

				string wkBef = wkBefAft.Substring(0, 1);
				if (ChipNo.Contains(wkBef))
				{
					string wkAft = wkBefAft.Substring(1, 1);
					ChipNo = ChipNo.Replace(wkBef, wkAft);
				}

			}

			return ChipNo;
		}

		/// <summary>
		/// Returns one element, with every kk.ypq() replaced by kk.abtp(), when the whole text fits
		/// in pInt bytes or pInt is zero or less. Otherwise the text is split on kk.ypq() and each
		/// part is cut into byte chunks; a part that encodes to zero bytes adds no chunk.
		/// </summary>
		private string[] split_comment_array(string pstStr, int pInt)
		{

			List<string> lstStr = new List<string>();
			System.Text.Encoding fEnc = System.Text.Encoding.GetEncoding((string)kk.zcx());

			if (fEnc.GetBytes(pstStr).Length <= pInt || pInt <= 0)
			{
				return new string[] { pstStr.Replace((string)kk.ypq(), (string)kk.abtp()) };
			}

			else
			{
				string[] strArr = Strings.Split(pstStr, (string)kk.ypq());

				for (int i = 0; i <= strArr.Length - 1; i++)
				{
					string sub_string = strArr[i];
					byte[] by = fEnc.GetBytes(sub_string);

					int start = 0;
					int cutIndex = -1;
					while (start <= by.Length - 1)
					{
						// cutIndex is the last byte of the current chunk. With pInt 10 and 25
						// bytes and no flagged bytes, the chunks are bytes 0–9 and 10–19, then
						// cutIndex 29 exceeds 24, so bytes 20–24 go out as the last chunk.
						cutIndex = cutIndex + pInt;

						if (cutIndex > (by.Length - 1))
						{
							System.Collections.Generic.List<byte> cPtList1 = new System.Collections.Generic.List<byte>();
							for (int i2 = start; i2 <= by.Length - 1; i2++)
							{
								cPtList1.Add(by[i2]);
							}
							byte[] cutByte1 = cPtList1.ToArray();
							lstStr.Add(fEnc.GetString(cutByte1));
							break;
						}
						else if (IsEnd(by[cutIndex]))
						{
							// When the byte at the cut is one IsEnd flags, the chunk ends one byte
							// earlier. That byte then begins the next chunk, because start follows
							// cutIndex.
							cutIndex = cutIndex - 1;
						}

						System.Collections.Generic.List<byte> cPtList = new System.Collections.Generic.List<byte>();
						for (int i2 = start; i2 <= cutIndex; i2++)
						{
							cPtList.Add(by[i2]);
						}
						byte[] cutByte = cPtList.ToArray();
						lstStr.Add(fEnc.GetString(cutByte));

						start = cutIndex + 1;
					}
				}

				return lstStr.ToArray();
			}

		}

		private bool IsEnd(byte pTargetByte)
		{
			bool retuFlg;

			// True only for bytes 129–159 and 225–251; the upper range uses strict comparisons, so
			// 224 and 252 give false.
			if (((Strings.Chr(pTargetByte) >= Strings.Chr(129) & Strings.Chr(pTargetByte) <= Strings.Chr(159))) | ((Strings.Chr(pTargetByte) > Strings.Chr(224) & Strings.Chr(pTargetByte) < Strings.Chr(252))))
			{
				retuFlg = true;
			}
			else
			{
				retuFlg = false;
			}

			return retuFlg;
		}

		private List<string> split_comment_lines(string pstStr, int pInt)
		{
			List<string> lst_retuStr = new List<string>();

			// Each line split on kk.ypq() is cut by split_comment at lColIndex_N bytes, and all
			// pieces are gathered in line order.
			string[] strArr = Strings.Split(pstStr, (string)kk.ypq());

			for (int i = 0; i <= strArr.Length - 1; i++)
			{
				string[] sub_strArry = this.split_comment(strArr[i], lColIndex_N).ToArray();

				foreach (string sub_string in sub_strArry)
				{
					lst_retuStr.Add(sub_string);
				}
			}

			return lst_retuStr;
		}

		internal List<string> split_comment(string pstStr, int pInt)
		{
			List<string> lst_retuStr = new List<string>();
			byte[] by = setEnc.GetBytes(pstStr);

			int start = 0;

			// Text that fits in pInt bytes comes back as one piece; this includes empty text.
			if (by.Length <= pInt)
			{
				lst_retuStr.Add(pstStr);
				return lst_retuStr;
			}

			else
			{
				while (true)
				{
					if ((start + pInt) >= by.Length)
					{
						lst_retuStr.Add(setEnc.GetString(by, start, by.Length - start));
						break;
					}
					else
					{
						string subLstStr = setEnc.GetString(by, start, pInt);

						// When a full pInt-byte piece decodes to text ending in kk.aavz(), the
						// piece is decoded again from pInt-1 bytes. start is also lowered by one,
						// so it then moves forward only pInt-1 bytes and the held-back byte opens
						// the next piece. With 30 bytes and pInt 26 and no match, the pieces are
						// bytes 0–25 and 26–29.
						if (subLstStr.EndsWith((string)kk.aavz()))
						{
							subLstStr = setEnc.GetString(by, start, pInt - 1);
							start = start - 1;
						}

						lst_retuStr.Add(subLstStr);
						start = start + pInt;
					}
				}
			}

			return lst_retuStr;
		}

		private void btn_DEBUG_write_Click(object sender, System.EventArgs e)
		{
		}

		private void btn_Init_Click(object sender, System.EventArgs e)
		{
		}


		private void set_rw_def_status(byte bPrint)
		{
			byte[] RSP = new byte[3];
			bool blnError = false;

			// The flag is cleared before ClinicSettings.SetRewriteComPara() and the open call. As a result, the port is
			// always opened here, even if it was active before.
			RewriteCard.sBln_DLLActiveFlag = false;
			lbl_cleaning_status.Text = (string)kk.auqt();
			lbl_cleaning_status.Update();
			w.EtcFunction.Sleep(500L);

			ClinicSettings.SetRewriteComPara();

			int intRet;
			if (!RewriteCard.sBln_DLLActiveFlag)
			{
				// Port, baud rate, parity, stop bit and timeout come from RewriteCard.ComParaRW,
				// which is filled by the SetRewriteComPara call above.
				intRet = RewriteCard.CRWInitialize2(RewriteCard.ComParaRW.Port, RewriteCard.ComParaRW.Baudrate, RewriteCard.ComParaRW.Parity, RewriteCard.ComParaRW.StopBit, RewriteCard.ComParaRW.TimeOut);
				if (intRet != 0)
				{
					System.Windows.Forms.MessageBox.Show(RewriteCard.getDecordDLLReturnCode(ref intRet), (string)kk.auqu(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
					blnError = true;
				}
			}

			if (!blnError)
			{
				// The port counts as open from here on, so the cleanup at the end terminates it if
				// a later step fails.
				RewriteCard.sBln_DLLActiveFlag = true;
				lbl_cleaning_status.Text = (string)kk.auqv();
				lbl_cleaning_status.Update();
				w.EtcFunction.Sleep(200L);

				intRet = RewriteCard.CRWSetCommunicateRetry(RewriteCard.ComParaRW.ComRetry);
				if (intRet != 0)
				{
					System.Windows.Forms.MessageBox.Show(RewriteCard.getDecordDLLReturnCode(ref intRet), (string)kk.auqu(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				}
				else
				{
					lbl_cleaning_status.Text = (string)kk.auqw();
					lbl_cleaning_status.Update();
					w.EtcFunction.Sleep(200L);

					// After each call that passes ref RSP[0], the code checks RSP[1] and RSP[2];
					// the step counts as successful only when both are 48.
					intRet = RewriteCard.CRWLInitialize2(ref RSP[0], 49, 49);
					if (intRet != 0)
					{
						System.Windows.Forms.MessageBox.Show(RewriteCard.getDecordDLLReturnCode(ref intRet), (string)kk.auqu(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
					}
					else if ((RSP[1] != 48) | (RSP[2] != 48))
					{
						System.Windows.Forms.MessageBox.Show((string)kk.zzl() + RewriteCard.getDecordRSP1(ref RSP[0]) + (string)kk.zzd() + RewriteCard.getDecordRSP2(ref RSP[1]) + (string)kk.zze() + RewriteCard.getDecordRSP3(ref RSP[2]), (string)kk.auqu(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
					}
					else
					{
						// Polls the status while RSP[0] is 52. Application.DoEvents keeps the form
						// responsive meanwhile, and a call error or non-48 response ends the loop
						// with blnError set.
						while (RSP[0] == 52)
						{
							Application.DoEvents();

							intRet = RewriteCard.CRWLReadStatus(ref RSP[0]);
							if (intRet != 0)
							{
								System.Windows.Forms.MessageBox.Show(RewriteCard.getDecordDLLReturnCode(ref intRet), (string)kk.auqu(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
								blnError = true;
								break;
							}

							if ((RSP[1] != 48) | (RSP[2] != 48))
							{
								System.Windows.Forms.MessageBox.Show((string)kk.auqx() + RewriteCard.getDecordRSP1(ref RSP[0]) + (string)kk.zzd() + RewriteCard.getDecordRSP2(ref RSP[1]) + (string)kk.zze() + RewriteCard.getDecordRSP3(ref RSP[2]), (string)kk.auqu(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
								blnError = true;
								break;
							}
						}

						if (!blnError)
						{
							lbl_cleaning_status.Text = (string)kk.auqy();
							lbl_cleaning_status.Update();
							w.EtcFunction.Sleep(200L);

							// bPrint is the caller's value; the other three arguments are fixed.
							intRet = RewriteCard.CRWLSetPrint2(ref RSP[0], bPrint, 48, 49, 48);
							if (intRet != 0)
							{
								System.Windows.Forms.MessageBox.Show(RewriteCard.getDecordDLLReturnCode(ref intRet), (string)kk.auqu(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
							}
							else if ((RSP[1] != 48) | (RSP[2] != 48))
							{
								System.Windows.Forms.MessageBox.Show((string)kk.auqz() + RewriteCard.getDecordRSP1(ref RSP[0]) + (string)kk.zzd() + RewriteCard.getDecordRSP2(ref RSP[1]) + (string)kk.zze() + RewriteCard.getDecordRSP3(ref RSP[2]), (string)kk.auqu(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
							}
							else
							{
								lbl_cleaning_status.Text = (string)kk.aura();
								lbl_cleaning_status.Update();
								w.EtcFunction.Sleep(200L);

								// The checked cast throws OverflowException when ComParaRW.Retry
								// is outside 0–255.
								intRet = RewriteCard.CRWLSetRetry(ref RSP[0], checked((byte)RewriteCard.ComParaRW.Retry));
								if (intRet != 0)
								{
									System.Windows.Forms.MessageBox.Show(RewriteCard.getDecordDLLReturnCode(ref intRet), (string)kk.auqu(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
								}
								else if ((RSP[1] != 48) | (RSP[2] != 48))
								{
									System.Windows.Forms.MessageBox.Show((string)kk.aurb() + RewriteCard.getDecordRSP1(ref RSP[0]) + (string)kk.zzd() + RewriteCard.getDecordRSP2(ref RSP[1]) + (string)kk.zze() + RewriteCard.getDecordRSP3(ref RSP[2]), (string)kk.auqu(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
								}
								else
								{
									// sBln_RWInitFlag is set to true only when every step
									// succeeds.
									RewriteCard.sBln_RWInitFlag = true;
									lbl_cleaning_status.Text = (string)kk.aurc();
									lbl_cleaning_status.Update();
								}
							}
						}
					}
				}
			}

			// The port is closed here only when it was opened and sBln_RWInitFlag is still false.
			if (RewriteCard.sBln_RWInitFlag == false && RewriteCard.sBln_DLLActiveFlag == true)
			{
				RewriteCard.CRWTerminate();
				RewriteCard.sBln_DLLActiveFlag = false;
			}
		}

		private void ReadChangeNextAppoPic(PictureBox pctBox)
		{
			// Any running animation is stopped first, so only one timer ever drives B_pc.
			stopChgPic();
			B_pc = pctBox;
			C_p = new System.Windows.Forms.Timer();

			C_p.Interval = 200;

			C_p.Tick += chgaePicture;
			C_p.Start();
		}

		private void stopChgPic()
		{
			if (C_p != null)
			{
				// B_pc is cleared only when a timer existed; chgaePicture returns early whenever
				// B_pc is null.
				B_pc = null;
				C_p.Stop();
				C_p.Dispose();
				C_p = null;
			}
		}

		private void chgaePicture(object camP, EventArgs chg)
		{
			if (B_pc == null)
			{
				return;
			}

			string wkTag;
			if (B_pc.Tag != null)
			{
				wkTag = Conversions.ToString(B_pc.Tag);
			}
			else
			{
				wkTag = "";
			}

			// The Tag moves through four values, showing img_rewrite2, 3, 4, 5 and then 2 again,
			// one step per 200 ms tick. A Tag that is null or unknown restarts the cycle at
			// img_rewrite2.
			if (wkTag == (string)kk.zag())
			{
				B_pc.Tag = kk.yzq();
				B_pc.BackgroundImage = My.Resources.Resources.img_rewrite3;
			}
			else if (wkTag == (string)kk.yzq())
			{
				B_pc.Tag = kk.zpy();
				B_pc.BackgroundImage = My.Resources.Resources.img_rewrite4;
			}
			else if (wkTag == (string)kk.zpy())
			{
				B_pc.Tag = kk.zpw();
				B_pc.BackgroundImage = My.Resources.Resources.img_rewrite5;
			}
			else if (wkTag == (string)kk.zpw())
			{
				B_pc.Tag = kk.zag();
				B_pc.BackgroundImage = My.Resources.Resources.img_rewrite2;
			}
			else
			{
				B_pc.Tag = kk.zag();
				B_pc.BackgroundImage = My.Resources.Resources.img_rewrite2;
			}

			// Refresh and DoEvents make the new frame paint even while the UI thread is busy
			// elsewhere.
			B_pc.Refresh();
			Application.DoEvents();
		}

		private void btn_cancel_w_Click(object sender, EventArgs e)
		{
			RewriteCard.sBln_RWCancel = true;
		}

		private void btn_cleaning_cancel_Click(object sender, EventArgs e)
		{
			RewriteCard.sBln_RWCancel = true;
		}
	}
}
