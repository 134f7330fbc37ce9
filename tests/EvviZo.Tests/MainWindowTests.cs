using System;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using EvviZo;
using Xunit;

namespace EvviZo.Tests.Jobs
{
	// Closes every modal form it sees (message boxes, dialogs), after letting the test look at it.
	internal sealed class ModalCloser : IDisposable
	{
		private readonly Timer timer = new Timer { Interval = 300 };
		public readonly List<Form> Seen = new List<Form>();
		public Action<Form> OnSeen;

		public ModalCloser()
		{
			// A reception screen an earlier test left open stops its minute reload, as leaving it by its own buttons
			// does (resetChk); else its tick would fire inside this test's modal loop.
			// The main window makes its reception screen at start, not yet shown and so not among the open forms.
			object forms = Reflect.Get(typeof(MDIParentStart).Assembly.GetType("EvviZo.My.MyProject"), "Forms");
			MDIParentStart main = (MDIParentStart)Reflect.Get(forms, "m_MDIParentStart");
			foreach (FormReceptionEpark reception in Application.OpenForms.OfType<FormReceptionEpark>().Concat(new[] { main?.childFormReceptionEpark }).Where(r => r != null).ToList())
			{
				Reflect.Call(reception, "resetChk");
			}
			timer.Tick += (s, e) =>
			{
				foreach (Form f in Application.OpenForms.Cast<Form>().Where(f => f.Modal).ToList())
				{
					if (!Seen.Contains(f))
					{
						Seen.Add(f);
						OnSeen?.Invoke(f);
					}
					f.Close();
				}
			};
			timer.Start();
		}

		public void Dispose()
		{
			timer.Dispose();
		}
	}

	internal static class Reflect
	{
		public const BindingFlags Any = BindingFlags.Public | BindingFlags.NonPublic | BindingFlags.Instance | BindingFlags.Static | BindingFlags.FlattenHierarchy;

		public static object Get(object target, string name)
		{
			Type type = target as Type ?? target.GetType();
			object obj = target is Type ? null : target;
			PropertyInfo p = type.GetProperty(name, Any);
			return p != null ? p.GetValue(obj) : type.GetField(name, Any).GetValue(obj);
		}

		public static void Set(object target, string name, object value)
		{
			Type type = target.GetType();
			PropertyInfo p = type.GetProperty(name, Any);
			if (p != null) p.SetValue(target, value); else type.GetField(name, Any).SetValue(target, value);
		}

		public static object Call(object target, string name, params object[] args)
		{
			MethodInfo m = target.GetType().GetMethods(Any).First(x => x.Name == name && x.GetParameters().Length == args.Length);
			return m.Invoke(target, args);
		}

		// A control's handler as its button or box raises it.
		public static void Click(object form, string handler)
		{
			Call(form, handler, null, EventArgs.Empty);
		}

		// A control pressed as the user does: its own Click, through the handlers joined to it.
		public static void Press(object control)
		{
			Call(control, "OnClick", EventArgs.Empty);
		}

		// What the action's events threw inside a message loop (Mono hands it to Application.ThreadException).
		public static List<Exception> Stops(Action action)
		{
			List<Exception> stops = new List<Exception>();
			System.Threading.ThreadExceptionEventHandler record = (s, e) => stops.Add(e.Exception);
			Application.ThreadException += record;
			try
			{
				action();
			}
			finally
			{
				Application.ThreadException -= record;
			}
			return stops;
		}

		// The default instance My.MyProject.Forms.MDIParentStart, as the screens reach it.
		public static MDIParentStart Main()
		{
			object forms = Get(typeof(MDIParentStart).Assembly.GetType("EvviZo.My.MyProject"), "Forms");
			return (MDIParentStart)Get(forms, "MDIParentStart");
		}

		public static int Mode(string name)
		{
			return Convert.ToInt32(Get(typeof(MDIParentStart), name));
		}

		public static MDIParentStart ShowScreen(int mode)
		{
			MDIParentStart main = Main();
			main.mode = mode;
			Call(main, "ChangeChildForm");
			return main;
		}

		public const string WacStop = "The type initializer for 'App.Settings.AppConfig' threw an exception.";

		// The karte as the program opens it for pet 7, showing a day.
		public static FormConsultHistory OpenPetKarte()
		{
			FormConsultHistory karte = ShowScreen(Mode("MODE_CONSULTHISTORY")).childFormConsultHistory;
			object pet = Activator.CreateInstance(typeof(MDIParentStart).Assembly.GetType("w.PetRecord"), true);
			Set(pet, "w", 7);
			Set(karte, "CurrentKarte", pet);
			((Label)Get(karte, "ekarteConsultDateLabel")).Text = "2027/02/10";
			return karte;
		}

		// Presses the control as the user does; returns the modal forms it opened.
		public static List<Form> PressSeen(object form, string control)
		{
			using (ModalCloser closer = new ModalCloser())
			{
				Press(Get(form, control));
				return closer.Seen;
			}
		}

		public static string MessageOf(Form box)
		{
			return Convert.ToString(Get(box, "msgbox_text"));
		}

		// Shows the dialog as its karte button does, works it once it is up, and closes it (onSeen answers the
		// dialogs it opens).
		public static List<Exception> ShowDialogWorked(Form dialog, Action work, out List<Form> seen, Action<Form> onSeen = null)
		{
			List<Form> forms = null;
			dialog.Shown += (s, e) => work();
			List<Exception> stops = Stops(() =>
			{
				using (ModalCloser closer = new ModalCloser { OnSeen = onSeen })
				{
					dialog.ShowDialog();
					forms = closer.Seen;
				}
			});
			seen = forms;
			dialog.Dispose();
			return stops;
		}
	}

	// The main window switches its screens through ChangeChildForm, the screens' Home/Return
	// buttons go back, and Home's buttons open their screens and dialogs.
	public class MainWindowTests
	{
		[Theory]
		[InlineData("MODE_SEARCH", "childFormSearch", "ButtonReturn_Click", "MODE_HOME")]
		[InlineData("MODE_RECEPTION", "childFormReceptionEpark", "btn_home_Click", "MODE_HOME")]
		[InlineData("MODE_RESERVE", "childFormReserve", "btn_home_Click", "MODE_HOME")]
		[InlineData("MODE_SALES", "childFormSales", "btn_home_Click", "MODE_HOME")]
		[InlineData("MODE_SPREADSHEET", "childFormSpreadSheet", "btn_home_Click", "MODE_HOME")]
		[InlineData("MODE_INSREZEPT", "childFormInsRezept", "btn_home_Click", "MODE_HOME")]
		[InlineData("MODE_DM", "childFormDM", null, null)]
		[InlineData("MODE_SPECLIST", "childFormSpecList", "btn_back_Click", "MODE_HOME")]
		[InlineData("MODE_BIZ_VISIT_COUNT", "childFormBizVisitCount", null, null)]
		[InlineData("MODE_BIZ_SALES_CUSTPETLIST", "childFormBizCustDataByRyokinNo", null, null)]
		[InlineData("MODE_BIZ_SALES_BY_ITEM_BY_MONTH", "childFormBizByItemByMonth", "btn_back_Click", "MODE_SALES")]
		[InlineData("MODE_CONSULTHISTORY", "childFormConsultHistory", null, null)]
		[InlineData("MODE_ACCOUNT", "childFormAccount", null, null)]
		public void EachScreenOpensAndGoesBack(string modeName, string field, string back, string backModeName)
		{
			int mode = Reflect.Mode(modeName);
			MDIParentStart main = Reflect.ShowScreen(mode);
			Form screen = (Form)Reflect.Get(main, field);

			Assert.NotNull(screen);
			Assert.Same(main, screen.MdiParent);
			Assert.Equal(mode, main.mode_prev);
			if (back != null)
			{
				Reflect.Click(screen, back);
				Assert.Equal(Reflect.Mode(backModeName), main.mode_prev);
			}
		}

		// The left tabs of the reception and reservation screens switch to the neighbouring screens.
		[Theory]
		[InlineData("MODE_RECEPTION", "childFormReceptionEpark", "btn_search_lefttab_Click", "MODE_SEARCH")]
		[InlineData("MODE_RECEPTION", "childFormReceptionEpark", "btn_reserve_lefttab_Click", "MODE_RESERVE")]
		[InlineData("MODE_RESERVE", "childFormReserve", "CT4IC_04_btn_reception_lefttab_Click", "MODE_RECEPTION")]
		[InlineData("MODE_RESERVE", "childFormReserve", "CT4IC_06_btn_search_lefttab_Click", "MODE_SEARCH")]
		public void LeftTabOpensAnotherScreen(string modeName, string field, string tab, string targetModeName)
		{
			MDIParentStart main = Reflect.ShowScreen(Reflect.Mode(modeName));
			Reflect.Click(Reflect.Get(main, field), tab);

			Assert.Equal(Reflect.Mode(targetModeName), main.mode_prev);
		}

		[Theory]
		[InlineData("btn_search_Click", "MODE_SEARCH")]
		[InlineData("btn_visitor_Click", "MODE_RECEPTION")]
		[InlineData("btn_hosp_Click", "MODE_RECEPTION")]
		[InlineData("btn_reserve_Click", "MODE_RESERVE")]
		[InlineData("btn_spec_Click", "MODE_SPECLIST")]
		[InlineData("btn_sales_Click", "MODE_SALES")]
		[InlineData("btn_dm_Click", "MODE_DM")]
		[InlineData("btn_ins_rezept_Click", "MODE_INSREZEPT")]
		public void HomeButtonOpensItsScreen(string handler, string modeName)
		{
			int mode = Reflect.Mode(modeName);
			MDIParentStart main = Reflect.ShowScreen(MDIParentStart.MODE_HOME);
			Reflect.Click(main.childFormHome, handler);

			Assert.Equal(mode, main.mode_prev);
		}

		[Fact]
		public void QuickSearchKeywordEnterOpensSearch()
		{
			MDIParentStart main = Reflect.ShowScreen(MDIParentStart.MODE_HOME);
			KeyPressEventArgs enter = new KeyPressEventArgs((char)Keys.Return);
			Reflect.Call(main.childFormHome, "tbx_search_keyword_KeyPress", main.childFormHome, enter);

			Assert.True(enter.Handled);
			Assert.Equal(MDIParentStart.MODE_SEARCH, main.mode_prev);
		}

		[Fact]
		public void SystemLicenceShowsTheRefusingLicence()
		{
			MDIParentStart main = Reflect.ShowScreen(MDIParentStart.MODE_HOME);
			string status = null;
			using (ModalCloser closer = new ModalCloser())
			{
				closer.OnSeen = f => { if (f is DialogSystemLicense) status = ((Label)Reflect.Get(f, "lbl_status")).Text; };
				// After the dialog Home reads its licence labels again; the product code read stops at w.ac.
				Exception stop = Assert.ThrowsAny<Exception>(() => Reflect.Click(main.childFormHome, "btn_syslic_Click"));
				Assert.IsType<TypeInitializationException>(stop.InnerException);
				Assert.Contains(closer.Seen, f => f is DialogSystemLicense);
			}
			Assert.Equal("ライセンスが登録されていません", status);
		}

		[Fact]
		public void NumberDisplayDataQueuedAfterFinishIsIgnored()
		{
			// After Finish the adapter's port field is null; a data-received event still queued then reads nothing.
			ClassNumberDisplay display = new ClassNumberDisplay("", "COM9");
			Reflect.Call(display, "AloReadCom_DataReceived", null, null);
		}

		[Fact]
		public void TCardReadsTheCardText()
		{
			MDIParentStart main = Reflect.ShowScreen(MDIParentStart.MODE_HOME);
			DialogTCardRead read = null;
			using (ModalCloser closer = new ModalCloser())
			{
				closer.OnSeen = f =>
				{
					read = f as DialogTCardRead;
					if (read != null) ((TextBox)Reflect.Get(read, "tbx_mag_card")).Text = ";6001234567?";
				};
				Reflect.Click(main.childFormHome, "pbx_tcard_Click");
			}
			Assert.NotNull(read);
			Assert.Equal(DialogResult.OK, read.DialogResult);
			Assert.Equal(";6001234567?", read.sendstr);
		}
	}
}
