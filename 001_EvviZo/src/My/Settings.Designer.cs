namespace EvviZo.My
{

	[System.CodeDom.Compiler.GeneratedCode("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "10.0.0.0")]
	[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)]
	internal sealed class MySettings : System.Configuration.ApplicationSettingsBase
	{

		private static bool addedHandler;

		private static MySettings defaultInstance = (MySettings)System.Configuration.SettingsBase.Synchronized(new MySettings());

		private static object addedHandlerLockObject = new object();

		public MySettings()
		{
		}

		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)]
		[System.Diagnostics.DebuggerNonUserCode()]
		private static void AutoSaveSettings(object sender, System.EventArgs e)
		{
			if (MyProject.Application.SaveMySettingsOnExit) {
				MySettingsProperty.Settings.Save();
			}
		}

		public static MySettings Default {
			get {
				if (!addedHandler) {
					lock (addedHandlerLockObject) {
						if (!addedHandler) {
							MyProject.Application.Shutdown += new Microsoft.VisualBasic.ApplicationServices.ShutdownEventHandler(AutoSaveSettings);
							addedHandler = true;
						}
					}
				}
				return defaultInstance;
			}
		}
	}

	[Microsoft.VisualBasic.CompilerServices.StandardModule()]
	[System.Diagnostics.DebuggerNonUserCode()]
	[Microsoft.VisualBasic.HideModuleName()]
	internal sealed class MySettingsProperty
	{

		[System.ComponentModel.Design.HelpKeyword("My.Settings")]
		internal static MySettings Settings {
			get {
				return MySettings.Default;
			}
		}
	}
}
