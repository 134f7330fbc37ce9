/*
 * Imports one folder's contents into a database through a single SQL command. An encrypted
 * settings file in the folder is decrypted and searched for a fixed series of values, and each
 * non-empty value becomes a text entry in a shared StringBuilder. Up to 21 fixed-name files are
 * then read as bytes where present; each one adds a fixed fragment to the same builder and later a
 * binary parameter to the command. If the builder ends up non-empty, the command is built around
 * it and executed on a new connection, and the boolean result tells the caller whether the import
 * counts as done. EscapeSqlLiteral doubles single quotes in every settings value before it is
 * placed in the command text.
 */
using System;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System.Data.SqlClient;
using System.IO;
using System.Text;
using w;
using g;
namespace EvviZo
{
	public partial class MDIParentStart : Form
	{
		/// <summary>
		/// Returns true when there is nothing to import, true after the command executes without
		/// throwing, and false when connecting, adding parameters or executing throws. Reading the
		/// folder, reading or decrypting the settings file and reading the data files all happen
		/// before the try block, so anything thrown there reaches the caller instead of becoming
		/// false. Every path is formed by plain string concatenation rather than Path.Combine, so
		/// folder is used exactly as passed.
		/// </summary>
		private bool ImportRecordFromFolder(string folder)
		{
			// Stays false unless ExecuteNonQuery returns, so any exception caught below leaves the
			// result false.
			bool succeeded = false;
			// GetFiles counts only files directly inside folder, so a folder holding nothing but
			// subdirectories also takes this early true exit. Directory.GetFiles throws if folder
			// does not exist, and that exception is not caught here.
			if ((Directory.GetFiles(folder).Length == 0))
			{
				return true;
			}
			else
			{
				// Collects every entry for the command. Its Length does two jobs: it decides
				// whether an entry needs the kk.ypo() prefix, and at the end it decides whether
				// there is anything to run at all.
				StringBuilder setClause = new StringBuilder();
				// Stays empty when the settings file is absent, which makes both extraction blocks
				// below skip entirely.
				string settingsText = "";
				string settingsPath = (folder + kk.abvm());
				// A missing settings file is not an error; the import carries on with only the
				// data files.
				if (File.Exists(settingsPath))
				{
					string encryptedText = "";
					// Reads the whole file as one string, using the encoding that GetEncoding
					// returns for kk.zzp().
					using (System.IO.StreamReader readText = new System.IO.StreamReader(settingsPath, System.Text.Encoding.GetEncoding(kk.zzp())))
						encryptedText = readText.ReadToEnd();
					// The whole text is passed to DecryptString in one call along with ac.F.
					// Anything that call throws is outside the try below.
					settingsText = Peaks.Common64.Crypto.DecryptString(encryptedText, ac.F);
				}
				// Each lookup follows the same pattern. ExtractBetween is called with a fixed
				// marker, and an empty result, whatever its cause, adds nothing. A present value
				// is added as a fixed head text, then the escaped value, then kk.ydw().
				if ((settingsText != ""))
				{
					string value = "";
					value = ExtractBetween(settingsText, kk.abvn());
					if ((value != ""))
					{
						// Separator example: if this is the first entry, the builder is empty, so
						// the entry goes in with no prefix. Once it holds anything, each later
						// entry is prefixed with kk.ypo(), so entries are joined by that text with
						// none at the front. The order of these appends fixes the order of entries
						// in the command.
						setClause.Append((((setClause.Length != 0) ? (kk.ypo()) : "") + (kk.abvo() + EscapeSqlLiteral(value) + kk.ydw())));
					}
					value = ExtractBetween(settingsText, kk.abvp());
					if ((value != ""))
					{
						setClause.Append((((setClause.Length != 0) ? (kk.ypo()) : "") + (kk.abvq() + EscapeSqlLiteral(value) + kk.ydw())));
					}
					value = ExtractBetween(settingsText, kk.abvr());
					if ((value != ""))
					{
						setClause.Append((((setClause.Length != 0) ? (kk.ypo()) : "") + (kk.abvs() + EscapeSqlLiteral(value) + kk.ydw())));
					}
					value = ExtractBetween(settingsText, kk.abvt());
					if ((value != ""))
					{
						setClause.Append((((setClause.Length != 0) ? (kk.ypo()) : "") + (kk.abvu() + EscapeSqlLiteral(value) + kk.ydw())));
					}
					value = ExtractBetween(settingsText, kk.abvv());
					if ((value != ""))
					{
						setClause.Append((((setClause.Length != 0) ? (kk.ypo()) : "") + (kk.abvw() + EscapeSqlLiteral(value) + kk.ydw())));
					}
				}
				// Uses the same condition and the same builder as the block above, so splitting
				// the lookups into two blocks does not change the result. This block performs 28
				// more lookups in the same pattern.
				if ((settingsText != ""))
				{
					string optionValue = "";
					optionValue = ExtractBetween(settingsText, kk.abvx());
					if ((optionValue != ""))
					{
						setClause.Append((((setClause.Length != 0) ? (kk.ypo()) : "") + (kk.abvy() + EscapeSqlLiteral(optionValue) + kk.ydw())));
					}
					optionValue = ExtractBetween(settingsText, kk.abvz());
					if ((optionValue != ""))
					{
						setClause.Append((((setClause.Length != 0) ? (kk.ypo()) : "") + (kk.abwa() + EscapeSqlLiteral(optionValue) + kk.ydw())));
					}
					optionValue = ExtractBetween(settingsText, kk.abwb());
					if ((optionValue != ""))
					{
						setClause.Append((((setClause.Length != 0) ? (kk.ypo()) : "") + (kk.abwc() + EscapeSqlLiteral(optionValue) + kk.ydw())));
					}
					optionValue = ExtractBetween(settingsText, kk.abwd());
					if ((optionValue != ""))
					{
						setClause.Append((((setClause.Length != 0) ? (kk.ypo()) : "") + (kk.abwe() + EscapeSqlLiteral(optionValue) + kk.ydw())));
					}
					optionValue = ExtractBetween(settingsText, kk.abwf());
					if ((optionValue != ""))
					{
						setClause.Append((((setClause.Length != 0) ? (kk.ypo()) : "") + (kk.abwg() + EscapeSqlLiteral(optionValue) + kk.ydw())));
					}
					optionValue = ExtractBetween(settingsText, kk.abwh());
					if ((optionValue != ""))
					{
						setClause.Append((((setClause.Length != 0) ? (kk.ypo()) : "") + (kk.abwi() + EscapeSqlLiteral(optionValue) + kk.ydw())));
					}
					optionValue = ExtractBetween(settingsText, kk.abwj());
					if ((optionValue != ""))
					{
						setClause.Append((((setClause.Length != 0) ? (kk.ypo()) : "") + (kk.abwk() + EscapeSqlLiteral(optionValue) + kk.ydw())));
					}
					optionValue = ExtractBetween(settingsText, kk.abwl());
					if ((optionValue != ""))
					{
						setClause.Append((((setClause.Length != 0) ? (kk.ypo()) : "") + (kk.abwm() + EscapeSqlLiteral(optionValue) + kk.ydw())));
					}
					optionValue = ExtractBetween(settingsText, kk.abwn());
					if ((optionValue != ""))
					{
						setClause.Append((((setClause.Length != 0) ? (kk.ypo()) : "") + (kk.abwo() + EscapeSqlLiteral(optionValue) + kk.ydw())));
					}
					optionValue = ExtractBetween(settingsText, kk.abwp());
					if ((optionValue != ""))
					{
						setClause.Append((((setClause.Length != 0) ? (kk.ypo()) : "") + (kk.abwq() + EscapeSqlLiteral(optionValue) + kk.ydw())));
					}
					optionValue = ExtractBetween(settingsText, kk.abwr());
					if ((optionValue != ""))
					{
						setClause.Append((((setClause.Length != 0) ? (kk.ypo()) : "") + (kk.abws() + EscapeSqlLiteral(optionValue) + kk.ydw())));
					}
					optionValue = ExtractBetween(settingsText, kk.abwt());
					if ((optionValue != ""))
					{
						setClause.Append((((setClause.Length != 0) ? (kk.ypo()) : "") + (kk.abwu() + EscapeSqlLiteral(optionValue) + kk.ydw())));
					}
					optionValue = ExtractBetween(settingsText, kk.abwv());
					if ((optionValue != ""))
					{
						setClause.Append((((setClause.Length != 0) ? (kk.ypo()) : "") + (kk.abww() + EscapeSqlLiteral(optionValue) + kk.ydw())));
					}
					optionValue = ExtractBetween(settingsText, kk.abwx());
					if ((optionValue != ""))
					{
						setClause.Append((((setClause.Length != 0) ? (kk.ypo()) : "") + (kk.abwy() + EscapeSqlLiteral(optionValue) + kk.ydw())));
					}
					optionValue = ExtractBetween(settingsText, kk.abwz());
					if ((optionValue != ""))
					{
						setClause.Append((((setClause.Length != 0) ? (kk.ypo()) : "") + (kk.abxa() + EscapeSqlLiteral(optionValue) + kk.ydw())));
					}
					optionValue = ExtractBetween(settingsText, kk.abxb());
					if ((optionValue != ""))
					{
						setClause.Append((((setClause.Length != 0) ? (kk.ypo()) : "") + (kk.abxc() + EscapeSqlLiteral(optionValue) + kk.ydw())));
					}
					optionValue = ExtractBetween(settingsText, kk.abxd());
					if ((optionValue != ""))
					{
						setClause.Append((((setClause.Length != 0) ? (kk.ypo()) : "") + (kk.abxe() + EscapeSqlLiteral(optionValue) + kk.ydw())));
					}
					optionValue = ExtractBetween(settingsText, kk.abxf());
					if ((optionValue != ""))
					{
						setClause.Append((((setClause.Length != 0) ? (kk.ypo()) : "") + (kk.abxg() + EscapeSqlLiteral(optionValue) + kk.ydw())));
					}
					optionValue = ExtractBetween(settingsText, kk.abxh());
					if ((optionValue != ""))
					{
						setClause.Append((((setClause.Length != 0) ? (kk.ypo()) : "") + (kk.abxi() + EscapeSqlLiteral(optionValue) + kk.ydw())));
					}
					optionValue = ExtractBetween(settingsText, kk.abxj());
					if ((optionValue != ""))
					{
						setClause.Append((((setClause.Length != 0) ? (kk.ypo()) : "") + (kk.abxk() + EscapeSqlLiteral(optionValue) + kk.ydw())));
					}
					optionValue = ExtractBetween(settingsText, kk.abxl());
					if ((optionValue != ""))
					{
						setClause.Append((((setClause.Length != 0) ? (kk.ypo()) : "") + (kk.abxm() + EscapeSqlLiteral(optionValue) + kk.ydw())));
					}
					optionValue = ExtractBetween(settingsText, kk.abxn());
					if ((optionValue != ""))
					{
						setClause.Append((((setClause.Length != 0) ? (kk.ypo()) : "") + (kk.abxo() + EscapeSqlLiteral(optionValue) + kk.ydw())));
					}
					optionValue = ExtractBetween(settingsText, kk.abxp());
					if ((optionValue != ""))
					{
						setClause.Append((((setClause.Length != 0) ? (kk.ypo()) : "") + (kk.abxq() + EscapeSqlLiteral(optionValue) + kk.ydw())));
					}
					optionValue = ExtractBetween(settingsText, kk.abxr());
					if ((optionValue != ""))
					{
						setClause.Append((((setClause.Length != 0) ? (kk.ypo()) : "") + (kk.abxs() + EscapeSqlLiteral(optionValue) + kk.ydw())));
					}
					optionValue = ExtractBetween(settingsText, kk.abxt());
					if ((optionValue != ""))
					{
						setClause.Append((((setClause.Length != 0) ? (kk.ypo()) : "") + (kk.abxu() + EscapeSqlLiteral(optionValue) + kk.ydw())));
					}
					optionValue = ExtractBetween(settingsText, kk.abxv());
					if ((optionValue != ""))
					{
						setClause.Append((((setClause.Length != 0) ? (kk.ypo()) : "") + (kk.abxw() + EscapeSqlLiteral(optionValue) + kk.ydw())));
					}
					optionValue = ExtractBetween(settingsText, kk.abxx());
					if ((optionValue != ""))
					{
						setClause.Append((((setClause.Length != 0) ? (kk.ypo()) : "") + (kk.abxy() + EscapeSqlLiteral(optionValue) + kk.ydw())));
					}
					// Last settings lookup. The 5 lookups above and these 28 can contribute
					// between 0 and 33 entries in total.
					optionValue = ExtractBetween(settingsText, kk.abxz());
					if ((optionValue != ""))
					{
						setClause.Append((((setClause.Length != 0) ? (kk.ypo()) : "") + (kk.abya() + EscapeSqlLiteral(optionValue) + kk.ydw())));
					}
				}
				// The 21 data-file locations are fixed texts appended to folder. Each path pairs
				// by number with a fileData variable, a clause fragment and a parameter below.
				string filePath1 = folder + kk.abtx();
				string filePath2 = folder + kk.abtz();
				string filePath3 = folder + kk.abub();
				string filePath4 = folder + kk.abud();
				string filePath5 = folder + kk.abuf();
				string filePath6 = folder + kk.abuh();
				string filePath7 = folder + kk.abuj();
				string filePath8 = folder + kk.abul();
				string filePath9 = folder + kk.abun();
				string filePath10 = folder + kk.abup();
				string filePath11 = folder + kk.abur();
				string filePath12 = folder + kk.abut();
				string filePath13 = folder + kk.abuv();
				string filePath14 = folder + kk.abux();
				string filePath15 = folder + kk.abuz();
				string filePath16 = folder + kk.abvb();
				string filePath17 = folder + kk.abvd();
				string filePath18 = folder + kk.abvf();
				string filePath19 = folder + kk.abvh();
				string filePath20 = folder + kk.abvj();
				string filePath21 = folder + kk.abvl();
				// Null marks a file that was not read. Further down, the same null test decides
				// whether the matching parameter is added.
				byte[] fileData1 = null;
				byte[] fileData2 = null;
				byte[] fileData3 = null;
				byte[] fileData4 = null;
				byte[] fileData5 = null;
				byte[] fileData6 = null;
				byte[] fileData7 = null;
				byte[] fileData8 = null;
				byte[] fileData9 = null;
				byte[] fileData10 = null;
				byte[] fileData11 = null;
				byte[] fileData12 = null;
				byte[] fileData13 = null;
				byte[] fileData14 = null;
				byte[] fileData15 = null;
				byte[] fileData16 = null;
				byte[] fileData17 = null;
				byte[] fileData18 = null;
				byte[] fileData19 = null;
				byte[] fileData20 = null;
				byte[] fileData21 = null;
				// A present file is read whole into memory. The entry it appends carries no value
				// text, because the bytes travel separately as a command parameter. The fragment
				// is appended when the file exists, but the parameter is added only when the
				// returned bytes are non-null.
				if (File.Exists(filePath1))
				{
					fileData1 = EtcFunction.GetBinaryFileData(filePath1);
					setClause.Append((((setClause.Length != 0) ? (kk.ypo()) : "") + kk.abyb()));
				}
				if (File.Exists(filePath2))
				{
					fileData2 = EtcFunction.GetBinaryFileData(filePath2);
					setClause.Append((((setClause.Length != 0) ? (kk.ypo()) : "") + kk.abyc()));
				}
				if (File.Exists(filePath3))
				{
					fileData3 = EtcFunction.GetBinaryFileData(filePath3);
					setClause.Append((((setClause.Length != 0) ? (kk.ypo()) : "") + kk.abyd()));
				}
				if (File.Exists(filePath4))
				{
					fileData4 = EtcFunction.GetBinaryFileData(filePath4);
					setClause.Append((((setClause.Length != 0) ? (kk.ypo()) : "") + kk.abye()));
				}
				if (File.Exists(filePath5))
				{
					fileData5 = EtcFunction.GetBinaryFileData(filePath5);
					setClause.Append((((setClause.Length != 0) ? (kk.ypo()) : "") + kk.abyf()));
				}
				if (File.Exists(filePath6))
				{
					fileData6 = EtcFunction.GetBinaryFileData(filePath6);
					setClause.Append((((setClause.Length != 0) ? (kk.ypo()) : "") + kk.abyg()));
				}
				if (File.Exists(filePath7))
				{
					fileData7 = EtcFunction.GetBinaryFileData(filePath7);
					setClause.Append((((setClause.Length != 0) ? (kk.ypo()) : "") + kk.abyh()));
				}
				if (File.Exists(filePath8))
				{
					fileData8 = EtcFunction.GetBinaryFileData(filePath8);
					setClause.Append((((setClause.Length != 0) ? (kk.ypo()) : "") + kk.abyi()));
				}
				if (File.Exists(filePath9))
				{
					fileData9 = EtcFunction.GetBinaryFileData(filePath9);
					setClause.Append((((setClause.Length != 0) ? (kk.ypo()) : "") + kk.abyj()));
				}
				if (File.Exists(filePath10))
				{
					fileData10 = EtcFunction.GetBinaryFileData(filePath10);
					setClause.Append((((setClause.Length != 0) ? (kk.ypo()) : "") + kk.abyk()));
				}
				if (File.Exists(filePath11))
				{
					fileData11 = EtcFunction.GetBinaryFileData(filePath11);
					setClause.Append((((setClause.Length != 0) ? (kk.ypo()) : "") + kk.abyl()));
				}
				if (File.Exists(filePath12))
				{
					fileData12 = EtcFunction.GetBinaryFileData(filePath12);
					setClause.Append((((setClause.Length != 0) ? (kk.ypo()) : "") + kk.abym()));
				}
				if (File.Exists(filePath13))
				{
					fileData13 = EtcFunction.GetBinaryFileData(filePath13);
					setClause.Append((((setClause.Length != 0) ? (kk.ypo()) : "") + kk.abyn()));
				}
				if (File.Exists(filePath14))
				{
					fileData14 = EtcFunction.GetBinaryFileData(filePath14);
					setClause.Append((((setClause.Length != 0) ? (kk.ypo()) : "") + kk.abyo()));
				}
				if (File.Exists(filePath15))
				{
					fileData15 = EtcFunction.GetBinaryFileData(filePath15);
					setClause.Append((((setClause.Length != 0) ? (kk.ypo()) : "") + kk.abyp()));
				}
				if (File.Exists(filePath16))
				{
					fileData16 = EtcFunction.GetBinaryFileData(filePath16);
					setClause.Append((((setClause.Length != 0) ? (kk.ypo()) : "") + kk.abyq()));
				}
				if (File.Exists(filePath17))
				{
					fileData17 = EtcFunction.GetBinaryFileData(filePath17);
					setClause.Append((((setClause.Length != 0) ? (kk.ypo()) : "") + kk.abyr()));
				}
				if (File.Exists(filePath18))
				{
					fileData18 = EtcFunction.GetBinaryFileData(filePath18);
					setClause.Append((((setClause.Length != 0) ? (kk.ypo()) : "") + kk.abys()));
				}
				if (File.Exists(filePath19))
				{
					fileData19 = EtcFunction.GetBinaryFileData(filePath19);
					setClause.Append((((setClause.Length != 0) ? (kk.ypo()) : "") + kk.abyt()));
				}
				if (File.Exists(filePath20))
				{
					fileData20 = EtcFunction.GetBinaryFileData(filePath20);
					setClause.Append((((setClause.Length != 0) ? (kk.ypo()) : "") + kk.abyu()));
				}
				if (File.Exists(filePath21))
				{
					fileData21 = EtcFunction.GetBinaryFileData(filePath21);
					// Last data file. After this point the builder holds entries from settings,
					// from files, from both, or from neither.
					setClause.Append((((setClause.Length != 0) ? (kk.ypo()) : "") + kk.abyv()));
				}
				// With no settings values and no files, there is nothing to send, so the method
				// returns true without opening a connection.
				if ((setClause.Length == 0))
				{
					return true;
				}
				// Only connecting, adding parameters and executing are guarded. Everything read
				// from disk is already in memory by this point.
				try
				{
					// The using block closes the connection whether the command succeeds or
					// throws.
					using (SqlConnection connection = new SqlConnection(ac.ConnectionString2))
					{
						connection.Open();
						SqlCommand cmd = connection.CreateCommand();
						// Parameters are added in the same order as their fragments. Each is added
						// under the same presence test, so a file that was skipped above gets no
						// parameter here. Each parameter's size is set to the file's exact byte
						// length.
						if (fileData1 != null)
						{
							cmd.Parameters.Add(kk.abyw(), System.Data.SqlDbType.Binary, fileData1.Length).Value = fileData1;
						}
						if (fileData2 != null)
						{
							cmd.Parameters.Add(kk.abyx(), System.Data.SqlDbType.Binary, fileData2.Length).Value = fileData2;
						}
						if (fileData3 != null)
						{
							cmd.Parameters.Add(kk.abyy(), System.Data.SqlDbType.Binary, fileData3.Length).Value = fileData3;
						}
						if (fileData4 != null)
						{
							cmd.Parameters.Add(kk.abyz(), System.Data.SqlDbType.Binary, fileData4.Length).Value = fileData4;
						}
						if (fileData5 != null)
						{
							cmd.Parameters.Add(kk.abza(), System.Data.SqlDbType.Binary, fileData5.Length).Value = fileData5;
						}
						if (fileData6 != null)
						{
							cmd.Parameters.Add(kk.abzb(), System.Data.SqlDbType.Binary, fileData6.Length).Value = fileData6;
						}
						if (fileData7 != null)
						{
							cmd.Parameters.Add(kk.abzc(), System.Data.SqlDbType.Binary, fileData7.Length).Value = fileData7;
						}
						if (fileData8 != null)
						{
							cmd.Parameters.Add(kk.abzd(), System.Data.SqlDbType.Binary, fileData8.Length).Value = fileData8;
						}
						if (fileData9 != null)
						{
							cmd.Parameters.Add(kk.abze(), System.Data.SqlDbType.Binary, fileData9.Length).Value = fileData9;
						}
						if (fileData10 != null)
						{
							cmd.Parameters.Add(kk.abzf(), System.Data.SqlDbType.Binary, fileData10.Length).Value = fileData10;
						}
						if (fileData11 != null)
						{
							cmd.Parameters.Add(kk.abzg(), System.Data.SqlDbType.Binary, fileData11.Length).Value = fileData11;
						}
						if (fileData12 != null)
						{
							cmd.Parameters.Add(kk.abzh(), System.Data.SqlDbType.Binary, fileData12.Length).Value = fileData12;
						}
						if (fileData13 != null)
						{
							cmd.Parameters.Add(kk.abzi(), System.Data.SqlDbType.Binary, fileData13.Length).Value = fileData13;
						}
						if (fileData14 != null)
						{
							cmd.Parameters.Add(kk.abzj(), System.Data.SqlDbType.Binary, fileData14.Length).Value = fileData14;
						}
						if (fileData15 != null)
						{
							cmd.Parameters.Add(kk.abzk(), System.Data.SqlDbType.Binary, fileData15.Length).Value = fileData15;
						}
						if (fileData16 != null)
						{
							cmd.Parameters.Add(kk.abzl(), System.Data.SqlDbType.Binary, fileData16.Length).Value = fileData16;
						}
						if (fileData17 != null)
						{
							cmd.Parameters.Add(kk.abzm(), System.Data.SqlDbType.Binary, fileData17.Length).Value = fileData17;
						}
						if (fileData18 != null)
						{
							cmd.Parameters.Add(kk.abzn(), System.Data.SqlDbType.Binary, fileData18.Length).Value = fileData18;
						}
						if (fileData19 != null)
						{
							cmd.Parameters.Add(kk.abzo(), System.Data.SqlDbType.Binary, fileData19.Length).Value = fileData19;
						}
						if (fileData20 != null)
						{
							cmd.Parameters.Add(kk.abzp(), System.Data.SqlDbType.Binary, fileData20.Length).Value = fileData20;
						}
						if (fileData21 != null)
						{
							// Last binary parameter. Between 0 and 21 parameters are now attached,
							// one for each file read.
							cmd.Parameters.Add(kk.abzq(), System.Data.SqlDbType.Binary, fileData21.Length).Value = fileData21;
						}
						// The command text is a fixed head, then ac.wG, then a fixed piece, then
						// the joined entries, then a fixed tail. The parameters added above only
						// take effect if their names appear in this text.
						cmd.CommandText = (kk.yyj() + ac.wG + kk.absj() + setClause.ToString() + kk.yqa());
						// The affected-row count is discarded. Success here means only that no
						// exception was thrown, even if no rows changed.
						cmd.ExecuteNonQuery();
						succeeded = true;
					}
				}
				catch (Exception)
				{
					// Every exception, whatever its type, becomes a plain false, and no detail
					// about it is kept or reported.
					succeeded = false;
				}
				return succeeded;
			}
		}

		/// <summary>
		/// Doubles each single quote so a value can sit inside a quoted SQL text. For example,
		/// "it's" becomes "it''s", and null is returned as null. No other characters are changed.
		/// </summary>
		private static string EscapeSqlLiteral(string value)
		{
			return (value == null) ? null : value.Replace("'", "''");
		}
	}
}
