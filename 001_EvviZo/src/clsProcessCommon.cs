using System;

namespace EvviZo
{
	/// <summary>
	/// はがき印刷 (DialogPrintSettingPostCard) の処理ログ・印刷設定の保存・プリンタ設定の読み出し。w.EtcFunction の同じ処理に渡す。
	/// </summary>
	internal static class clsProcessCommon
	{
		// 処理の経過をログに残す
		internal static void subSaveProcessIndication(string text)
		{
			global::w.EtcFunction.WriteLog(text);
		}

		internal static void subSaveRegistry(string key, string name, string value)
		{
			global::w.EtcFunction.SetRegistrySetting(key, name, value);
		}

		// 保存済みのプリンタ設定 (DEVMODE)。無ければ IntPtr.Zero
		internal static IntPtr getLocalHDevmode(string printerName, string name)
		{
			return global::w.EtcFunction.LoadLayoutFile(printerName, name);
		}
	}
}
