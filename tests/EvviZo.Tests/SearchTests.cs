using System;
using System.Windows.Forms;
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

		// A date condition box left with a bare number too long for a year keeps the text as typed.
		[Fact]
		public void LongNumberInDateBoxIsLeftAsTyped()
		{
			FormSearch search = Reflect.ShowScreen(Reflect.Mode("MODE_SEARCH")).childFormSearch;
			TextBox lastVisit = (TextBox)Reflect.Get(search, "TextBoxCustLastVisit");
			lastVisit.Text = "12345678901";
			Reflect.Call(lastVisit, "OnLeave", EventArgs.Empty);
			Assert.Equal("12345678901", lastVisit.Text);
		}
	}
}
