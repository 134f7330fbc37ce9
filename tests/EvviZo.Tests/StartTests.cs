using System;
using System.Reflection;
using System.Windows.Forms;
using EvviZo;
using Xunit;

namespace EvviZo.Tests
{
	// The start as the program joins it: the application class builds the main window, and the main
	// window shows Home for MODE_HOME.
	// The licence checks are left as they are; nothing here goes round them.
	public class StartTests
	{
		private static readonly Assembly App = typeof(MDIParentStart).Assembly;
		private const BindingFlags Any = BindingFlags.Public | BindingFlags.NonPublic | BindingFlags.Instance | BindingFlags.Static | BindingFlags.FlattenHierarchy;

		private static object Get(Type type, object target, string name)
		{
			PropertyInfo p = type.GetProperty(name, Any);
			return p != null ? p.GetValue(target) : type.GetField(name, Any).GetValue(target);
		}

		private static object Call(object target, string name)
		{
			return target.GetType().GetMethod(name, Any, null, Type.EmptyTypes, null).Invoke(target, null);
		}

		// The default instance My.MyProject.Forms.MDIParentStart, as the screens reach it.
		private static MDIParentStart DefaultInstance()
		{
			Type myProject = App.GetType("EvviZo.My.MyProject");
			object forms = Get(myProject, null, "Forms");
			return (MDIParentStart)Get(forms.GetType(), forms, "MDIParentStart");
		}

		[Fact]
		public void ApplicationClassBuildsMainWindow()
		{
			Type appType = App.GetType("EvviZo.My.MyApplication");
			object app = Activator.CreateInstance(appType, true);
			appType.GetMethod("OnCreateMainForm", Any).Invoke(app, null);
			Form main = (Form)Get(appType, app, "MainForm");

			Assert.IsType<MDIParentStart>(main);
			Assert.True(main.IsMdiContainer);
			Assert.Same(main, DefaultInstance());
		}

		[Fact]
		public void ChangeChildFormShowsHome()
		{
			MDIParentStart main = DefaultInstance();
			main.mode = MDIParentStart.MODE_HOME;
			Call(main, "ChangeChildForm");

			Assert.NotNull(main.childFormHome);
			Assert.Same(main, main.childFormHome.MdiParent);
			Assert.Contains(main.childFormHome, main.MdiChildren);
			Assert.Equal(MDIParentStart.MODE_HOME, main.mode_prev);
			main.childFormHome.Close();
		}
	}
}
