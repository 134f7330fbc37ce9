using System;
using System.Reflection;
using System.Windows.Forms;
using EvviZo;
using EvviZo.Tests.Jobs;
using Xunit;

namespace EvviZo.Tests
{
	// The start as the program joins it: the application class builds the main window, and the main
	// window shows Home for MODE_HOME.
	// The licence checks are left as they are; nothing here goes round them.
	public class StartTests
	{
		private static readonly Assembly App = typeof(MDIParentStart).Assembly;

		[Fact]
		public void ApplicationClassBuildsMainWindow()
		{
			Type appType = App.GetType("EvviZo.My.MyApplication");
			object app = Activator.CreateInstance(appType, true);
			Reflect.Call(app, "OnCreateMainForm");
			Form main = (Form)Reflect.Get(app, "MainForm");

			Assert.IsType<MDIParentStart>(main);
			Assert.True(main.IsMdiContainer);
			Assert.Same(main, Reflect.Main());
		}

		[Fact]
		public void ChangeChildFormShowsHome()
		{
			MDIParentStart main = Reflect.Main();
			main.mode = MDIParentStart.MODE_HOME;
			Reflect.Call(main, "ChangeChildForm");

			Assert.NotNull(main.childFormHome);
			Assert.Same(main, main.childFormHome.MdiParent);
			Assert.Contains(main.childFormHome, main.MdiChildren);
			Assert.Equal(MDIParentStart.MODE_HOME, main.mode_prev);
			main.childFormHome.Close();
		}
	}
}
