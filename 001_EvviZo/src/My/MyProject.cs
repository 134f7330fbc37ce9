namespace EvviZo.My
{

	[Microsoft.VisualBasic.CompilerServices.StandardModule()]
	[Microsoft.VisualBasic.HideModuleName()]
	[System.CodeDom.Compiler.GeneratedCode("MyTemplate", "11.0.0.0")]
	internal partial class MyProject
	{

		private static readonly ThreadSafeObjectProvider<MyComputer> m_ComputerObjectProvider = new ThreadSafeObjectProvider<MyComputer>();

		private static readonly ThreadSafeObjectProvider<MyApplication> m_AppObjectProvider = new ThreadSafeObjectProvider<MyApplication>();

		private static readonly ThreadSafeObjectProvider<Microsoft.VisualBasic.ApplicationServices.User> m_UserObjectProvider = new ThreadSafeObjectProvider<Microsoft.VisualBasic.ApplicationServices.User>();

		private static readonly ThreadSafeObjectProvider<MyForms> m_MyFormsObjectProvider = new ThreadSafeObjectProvider<MyForms>();

		protected MyProject()
		{
		}

		[System.ComponentModel.Design.HelpKeyword("My.Computer")]
		internal static MyComputer Computer {
			[System.Diagnostics.DebuggerHidden()]
			get { return m_ComputerObjectProvider.GetInstance; }
		}

		[System.ComponentModel.Design.HelpKeyword("My.Application")]
		internal static MyApplication Application {
			[System.Diagnostics.DebuggerHidden()]
			get { return m_AppObjectProvider.GetInstance; }
		}

		[System.ComponentModel.Design.HelpKeyword("My.User")]
		internal static Microsoft.VisualBasic.ApplicationServices.User User {
			[System.Diagnostics.DebuggerHidden()]
			get { return m_UserObjectProvider.GetInstance; }
		}

		[System.ComponentModel.Design.HelpKeyword("My.Forms")]
		internal static MyForms Forms {
			[System.Diagnostics.DebuggerHidden()]
			get { return m_MyFormsObjectProvider.GetInstance; }
		}

		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		[Microsoft.VisualBasic.MyGroupCollection("System.Windows.Forms.Form", "Create__Instance__", "Dispose__Instance__", "My.MyProject.Forms")]
		internal sealed partial class MyForms
		{

			[System.ThreadStatic()]
			private static System.Collections.Hashtable m_FormBeingCreated;

			public EvviZo.MDIParentStart m_MDIParentStart;

			public EvviZo.SplashScreen1 m_SplashScreen1;

			public EvviZo.FormHome m_FormHome;

			public EvviZo.MDIParentStart MDIParentStart {
				[System.Diagnostics.DebuggerHidden()]
				get {
					m_MDIParentStart = Create__Instance__(m_MDIParentStart);
					return m_MDIParentStart;
				}
				[System.Diagnostics.DebuggerHidden()]
				set {
					if (value == m_MDIParentStart)
						return;
					if (value != null)
						throw new System.ArgumentException("Property can only be set to Nothing");
					Dispose__Instance__(ref m_MDIParentStart);
				}
			}

			public EvviZo.SplashScreen1 SplashScreen1 {
				[System.Diagnostics.DebuggerHidden()]
				get {
					m_SplashScreen1 = Create__Instance__(m_SplashScreen1);
					return m_SplashScreen1;
				}
				[System.Diagnostics.DebuggerHidden()]
				set {
					if (value == m_SplashScreen1)
						return;
					if (value != null)
						throw new System.ArgumentException("Property can only be set to Nothing");
					Dispose__Instance__(ref m_SplashScreen1);
				}
			}

			public EvviZo.FormHome FormHome {
				[System.Diagnostics.DebuggerHidden()]
				get {
					m_FormHome = Create__Instance__(m_FormHome);
					return m_FormHome;
				}
				[System.Diagnostics.DebuggerHidden()]
				set {
					if (value == m_FormHome)
						return;
					if (value != null)
						throw new System.ArgumentException("Property can only be set to Nothing");
					Dispose__Instance__(ref m_FormHome);
				}
			}

			[System.Diagnostics.DebuggerHidden()]
			private static T Create__Instance__<T>(T Instance) where T : System.Windows.Forms.Form, new()
			{
				if (Instance == null || Instance.IsDisposed) {
					if (m_FormBeingCreated != null) {
						if (m_FormBeingCreated.ContainsKey(typeof(T)))
							throw new System.InvalidOperationException("An error occurred creating the form. The form referred to itself during construction from a default instance.");
					} else {
						m_FormBeingCreated = new System.Collections.Hashtable();
					}
					m_FormBeingCreated.Add(typeof(T), null);
					try {
						return new T();
					} catch (System.Reflection.TargetInvocationException ex) when (ex.InnerException != null) {
						throw new System.InvalidOperationException("An error occurred creating the form: " + ex.InnerException.Message, ex.InnerException);
					} finally {
						m_FormBeingCreated.Remove(typeof(T));
					}
				}
				return Instance;
			}

			[System.Diagnostics.DebuggerHidden()]
			private void Dispose__Instance__<T>(ref T instance) where T : System.Windows.Forms.Form
			{
				instance.Dispose();
				instance = null;
			}

			[System.Diagnostics.DebuggerHidden()]
			[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
			public MyForms()
			{
			}
		}

		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		[System.Runtime.InteropServices.ComVisible(false)]
		internal sealed class ThreadSafeObjectProvider<T> where T : new()
		{

			[System.ThreadStatic()]
			private static T m_ThreadStaticValue;

			internal T GetInstance {
				[System.Diagnostics.DebuggerHidden()]
				get {
					if (m_ThreadStaticValue == null)
						m_ThreadStaticValue = new T();
					return m_ThreadStaticValue;
				}
			}

			[System.Diagnostics.DebuggerHidden()]
			[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
			public ThreadSafeObjectProvider()
			{
			}
		}
	}

	[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
	[System.CodeDom.Compiler.GeneratedCode("MyTemplate", "11.0.0.0")]
	internal class MyComputer : Microsoft.VisualBasic.Devices.Computer
	{

		[System.Diagnostics.DebuggerHidden()]
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		public MyComputer()
		{
		}
	}

	[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
	[System.CodeDom.Compiler.GeneratedCode("MyTemplate", "11.0.0.0")]
	internal class MyApplication : Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase
	{

		[System.STAThread()]
		[System.Diagnostics.DebuggerHidden()]
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)]
		internal static void Main(string[] Args)
		{
			try {
				System.Windows.Forms.Application.SetCompatibleTextRenderingDefault(UseCompatibleTextRendering);
			} finally {
			}
			MyProject.Application.Run(Args);
		}

		[System.Diagnostics.DebuggerStepThrough()]
		public MyApplication() : base(Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
		{
			IsSingleInstance = false;
			EnableVisualStyles = true;
			SaveMySettingsOnExit = true;
			ShutdownStyle = Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses;
		}

		[System.Diagnostics.DebuggerStepThrough()]
		protected override void OnCreateMainForm()
		{
			MainForm = MyProject.Forms.MDIParentStart;
		}

		[System.Diagnostics.DebuggerStepThrough()]
		protected override void OnCreateSplashScreen()
		{
			SplashScreen = MyProject.Forms.SplashScreen1;
		}
	}
}

