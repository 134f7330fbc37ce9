using System;
using System.Data.SqlClient;
using System.Reflection;
using System.Windows.Forms;
using EvviZo;
using Xunit;

namespace EvviZo.Tests
{
	// The start as the program joins it: the application class builds the main window, the main
	// window shows Home for MODE_HOME, and a server start-up step writes through the SQL stand-in.
	// The licence checks are left as they are; nothing here goes round them.
	public class StartTests : IClassFixture<SqlServerFixture>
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

		[Fact]
		public void ClearYoubiStepWritesThroughSqlServer()
		{
			Type ac = App.GetType("w.ac");
			string conn = (string)Get(ac, null, "db_kuraudo_kiroku");
			string cust = (string)Get(ac, null, "TBL_CUSTDATA");
			string pet = (string)Get(ac, null, "TBL_PETDATA");
			using (SqlConnection cn = new SqlConnection(conn))
			{
				cn.Open();
				SqlCommand cmd = cn.CreateCommand();
				foreach (string table in new[] { cust, pet })
				{
					cmd.CommandText = "CREATE TABLE " + table + " ([ID] INT, [YOUBI] INT)";
					cmd.ExecuteNonQuery();
					cmd.CommandText = "INSERT INTO " + table + " ([ID], [YOUBI]) VALUES (1, 99), (2, 3)";
					cmd.ExecuteNonQuery();
				}
			}

			// hs is the server start step that clears the placeholder day 99.
			Call(DefaultInstance(), "hs");

			using (SqlConnection cn = new SqlConnection(conn))
			{
				cn.Open();
				SqlCommand cmd = cn.CreateCommand();
				foreach (string table in new[] { cust, pet })
				{
					cmd.CommandText = "SELECT COUNT(*) FROM " + table + " WHERE [YOUBI] IS NULL";
					Assert.Equal(1, Convert.ToInt32(cmd.ExecuteScalar()));
					cmd.CommandText = "SELECT [YOUBI] FROM " + table + " WHERE [ID] = 2";
					Assert.Equal(3, Convert.ToInt32(cmd.ExecuteScalar()));
				}
			}
		}
	}
}
