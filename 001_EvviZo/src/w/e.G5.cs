using System.Windows.Forms;

namespace w
{
	internal partial class e
	{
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

		/// <summary>
		/// 印刷の途中経過を記録する (トレースに時刻付きで書く)
		/// </summary>
		internal static void xif(object message)
		{
			System.Diagnostics.Trace.WriteLine(System.DateTime.Now.ToString("yyyy/MM/dd HH:mm:ss.fff ") + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(message));
		}

		/// <summary>
		/// PDF を開くソフトが登録されているか (拡張子 .pdf の関連付け)
		/// </summary>
		internal static bool IsExistPdf()
		{
			using (Microsoft.Win32.RegistryKey key = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(".pdf"))
			{
				return key != null && !string.IsNullOrEmpty(key.GetValue("") as string);
			}
		}
	}
}
