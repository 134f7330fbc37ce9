using EvviZo;
using Xunit;

namespace EvviZo.Tests.Jobs
{
	// The search screen hands over to reception and reservations through its left tabs
	// (the searches themselves read their tables from w.ac).
	public class SearchTests
	{
		[Theory]
		[InlineData("LefttabArea_Reception_Click", "MODE_RECEPTION")]
		[InlineData("LefttabArea_simple_Click", "MODE_RESERVE")]
		public void LeftTabOpensItsScreen(string handler, string modeName)
		{
			MDIParentStart main = Reflect.ShowScreen(Reflect.Mode("MODE_SEARCH"));
			Reflect.Click(main.childFormSearch, handler);

			Assert.Equal(Reflect.Mode(modeName), main.mode_prev);
		}
	}
}
