using System;
using System.Collections.Generic;
using System.Data.SqlClient;
using System.IO;
using System.Text;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	public partial class MDIParentStart
	{
		// The caller-ID adapter of this PC (SetNumberDisplay).
		internal static ClassNumberDisplay numberDisplay;

		// An incoming call line from a caller-ID port (or a client's relay): the calling panel shows
		// its time and text until Timer2 switches back to the status panel.
		private void ShowIncomingCall(string calling_data)
		{
			_isCalling = true;
			lbl_nd_calling_time.Text = DateAndTime.Now.ToString("HH:mm");
			lbl_nd_tel_no.Text = calling_data.Trim();
			btn_disp_nd_Click(this, EventArgs.Empty);
		}

		// A call relayed by a client PC over UDP.
		private void ShowRelayedCall(string calling_data)
		{
			ShowIncomingCall(calling_data);
		}

		// The calling timer (_callingTimer) stops after its first tick.
		private void CallingTimer_Tick(object sender, EventArgs e)
		{
			_callingTimer.Stop();
		}

		// A complete ID frame (STX ... ETX, 31 bytes) from the primary or secondary port: the number
		// it carries (bytes 10 to 29, as the adapter's history records) is shown as the incoming call.
		// False when no complete frame or no number is held.
		private bool RegisterReceivedId()
		{
			List<byte> frame = (primaryBuffer.Count == 31) ? primaryBuffer : secondaryBuffer;
			if (frame.Count != 31)
			{
				return false;
			}
			string number = Encoding.ASCII.GetString(frame.ToArray(), 10, 20).Trim(new char[] { ' ', '\0' });
			if (number == "")
			{
				return false;
			}
			BeginInvoke(new Delegate_DispCalling(ShowIncomingCall), number);
			return true;
		}

		// The first grant step of FixServerDbAccess2: the same schema statement FixServerDbAccess runs on the master database.
		private void UpdateGeneralMaster(SqlCommand cmd)
		{
			cmd.CommandText = Conversions.ToString(global::g.kk.yyj()) + global::w.ac.MST_GENERAL + Conversions.ToString(global::g.kk.accn());
			cmd.ExecuteNonQuery();
		}

		// The news the updater left (ac.nk): its page is shown when it targets this PC and is within its term.
		private void ShowNews(string newsInfo)
		{
			if (!IsTargetMatched(newsInfo) || !IsNewsTermValid(newsInfo))
			{
				return;
			}
			using (DialogNews news = new DialogNews())
			{
				news.NewsPath = GetNewsItem(newsInfo, Conversions.ToString(global::g.kk.goci()));
				news.ShowDialog(this);
			}
		}

		// The first news condition names the editions the news is for.
		private bool MatchesEdition(string condition)
		{
			return condition.Contains(((int)_productKind).ToString());
		}

		// The member table needs no repair command here.
		private string RfMemberTableRepairSearchedCommand()
		{
			return "";
		}

		// Copies the files of the old monitor backup folder into the monitor folder's backup folder.
		private bool CopyMonitorBackup(string backupOld)
		{
			try
			{
				string backup = Path.Combine(global::w.ac.PetSys_Mon, "Backup");
				Directory.CreateDirectory(backup);
				foreach (string file in Directory.GetFiles(backupOld))
				{
					string target = Path.Combine(backup, Path.GetFileName(file));
					if (!File.Exists(target))
					{
						File.Copy(file, target);
					}
				}
				return true;
			}
			catch (Exception)
			{
				return false;
			}
		}

		// Watches the monitor folder for the aggregate files the monitors write.
		private FileSystemWatcher petSysMonitor;

		private void PetSysMonInit(string folder)
		{
			petSysMonitor = new FileSystemWatcher(folder);
			petSysMonitor.IncludeSubdirectories = false;
			petSysMonitor.Created += OnPetSysMonitorFile;
			petSysMonitor.Changed += OnPetSysMonitorFile;
		}

		private void PetSysMonStart(string folder)
		{
			if (petSysMonitor == null || petSysMonitor.Path != folder)
			{
				PetSysMonInit(folder);
			}
			petSysMonitor.EnableRaisingEvents = true;
		}

		private void OnPetSysMonitorFile(object sender, FileSystemEventArgs e)
		{
			global::w.EtcFunction.WriteTextLog(DateAndTime.Now.ToString() + " " + e.ChangeType.ToString() + " " + e.FullPath);
		}
	}
}
