using System;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace w
{
	// What the screens do through w.EtcFunction as they open, change mode and close: notices, the selected customer and
	// karte, the sub displays, and Home's PC information and debug input (FormHome calls e as PublicFunction).
	static partial class EtcFunction
	{
		// F10 on Home: this PC's name and addresses and the program version.
		internal static void ShowPCInfo()
		{
			MessageBox.Show(Environment.MachineName + Environment.NewLine + GetIpAddress() + Environment.NewLine + GetMacAddress() + Environment.NewLine + Application.ProductVersion, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information);
		}

		// The debug confirmation is asked for only when the program's debug setting is on.
		internal static bool IsDebugcode_confirm()
		{
			return Operators.CompareString(GetRegValue((string)global::g.kk.zac(), Conversions.ToString(global::g.kk.goce()), ""), ac.ON, false) == 0;
		}

		// Asks for the debug code and writes it to the log.
		internal static void DEBUG_confirm_inpute()
		{
			string code = Interaction.InputBox("DEBUG", Application.ProductName, "");
			if (code != "")
			{
				WriteTextLog(DateAndTime.Now.ToString() + " DEBUG " + code);
			}
		}

		// Leaving Home for the customer screen: the notice shown on Home goes away.
		internal static void BeforeCustInfo()
		{
			BeforeModeChange();
		}

		// Home's balloon timer: Home erases its balloon itself (EraseBaloon), no other timer runs.
		internal static void DSKillTimer()
		{
		}

		// Home's steps that change nothing.
		internal static void sendAquaReceiptConfigration()
		{
		}

		internal static void xhl()
		{
		}

		internal static void j()
		{
		}

		internal static void c(string karte_no)
		{
		}

		internal static bool xhh()
		{
			return false;
		}

		// A notice shown for the screen being left goes away with it.
		internal static void BeforeModeChange()
		{
			EraseNotice();
		}

		// The e-karte is a registered-only function.
		internal static bool xhk()
		{
			return CheckLicense(true);
		}

		// The karte the consult history screen opens next.
		internal static void SetNextKarteNo(string karte_no)
		{
			global::EvviZo.My.MyProject.Forms.MDIParentStart.m_karte_no = karte_no;
		}

		// The customer whose pets are being read becomes the main window's selected customer.
		internal static void SetSelectedCustNo(string cust_no)
		{
			global::EvviZo.My.MyProject.Forms.MDIParentStart.m_cust_no_selected = cust_no;
		}

		// Releases a pop-up or dialog whose result the karte has read (as DropDownFilaria_FormClosed does with Dispose);
		// a modal dialog is released through its message queue, so that its ShowDialog ends first.
		internal static void ReleaseDialog(System.Windows.Forms.Form form)
		{
			if (form.Modal)
			{
				form.BeginInvoke(new MethodInvoker(form.Dispose));
			}
			else
			{
				form.Dispose();
			}
		}

		/// <summary>
		/// お知らせを、いま前面にある画面の中央に出す
		/// </summary>
		internal static void ShowNotice(object message)
		{
			Form owner = Form.ActiveForm;
			if (owner == null && Application.OpenForms.Count > 0)
			{
				owner = Application.OpenForms[0];
			}
			if (owner == null)
			{
				return;
			}
			ShowNotice(Microsoft.VisualBasic.CompilerServices.Conversions.ToString(message), owner);
		}

		// FormAccount.ReturnToHome, FormAccount.V (the sub display's colours): a second
		// screen, the customer's, is connected.
		internal static bool IsSubDisplayConnected()
		{
			return System.Windows.Forms.Screen.AllScreens.Length > 1;
		}

		// FormAccount.ReturnToHome: the sub displays the accounting showed close.
		internal static void CloseSubDisplays()
		{
			System.Windows.Forms.FormCollection forms = System.Windows.Forms.Application.OpenForms;
			for (int i = forms.Count - 1; i >= 0; i--)
			{
				if (forms[i] is EvviZo.DialogSubDispMini)
				{
					forms[i].Close();
				}
			}
		}
	}
}
