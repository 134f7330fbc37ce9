using System;
using System.Collections.Generic;
using System.Windows.Forms;
using EvviZo;
using Xunit;

namespace EvviZo.Tests.Jobs
{
	// The karte's comment dialog (add and edit, each asked to confirm first) and the calling history's
	// add-friend dialog, shown and pressed as the user does.
	public class CommentAndFriendDialogTests
	{
		// Shows the dialog, presses its button once it is up and answers the confirmation with the given button;
		// gives what the press threw.
		private static Exception PressAndAnswer(Form dialog, string button, DialogResult answer, out List<Form> seen)
		{
			Exception stop = null;
			dialog.Shown += (s, e) => stop = Record.Exception(() => ((Button)Reflect.Get(dialog, button)).PerformClick());
			using (ModalCloser closer = new ModalCloser())
			{
				closer.OnSeen = f => { if (f.GetType().Name == "MessageBoxForm") f.DialogResult = answer; };
				dialog.ShowDialog();
				seen = closer.Seen;
			}
			return stop;
		}

		[Fact]
		public void CommentAddIsConfirmedAndKept()
		{
			DialogConsultCommentAddEdit dialog = new DialogConsultCommentAddEdit("2026/08/01", 7);
			((TextBox)Reflect.Get(dialog, "tbx_comment")).Text = "経過良好";
			List<Form> seen;
			Exception stop = PressAndAnswer(dialog, "btn_add", DialogResult.Yes, out seen);

			Assert.Null(stop);
			Assert.Equal("コメント追加", dialog.Text);
			Assert.Contains(seen, f => f.GetType().Name == "MessageBoxForm" && f.Text == "確認");
			Assert.True(dialog.is_registered);
			DataSet_ConsultCommet kept = (DataSet_ConsultCommet)Reflect.Get(dialog, "co_ds");
			Assert.Equal("経過良好", kept.comment);
			Assert.Equal("2026/08/01", kept.comment_date);
		}

		[Fact]
		public void CommentEditAnsweredNoKeepsTheRecord()
		{
			DataSet_ConsultCommet record = new DataSet_ConsultCommet { comment_date = "2026/07/30", comment = "食欲あり", subject = "" };
			DialogConsultCommentAddEdit dialog = new DialogConsultCommentAddEdit(record, 7);
			List<Form> seen;
			Assert.Null(PressAndAnswer(dialog, "btn_edit", DialogResult.No, out seen));

			Assert.Equal("コメント編集", dialog.Text);
			Assert.Contains(seen, f => f.GetType().Name == "MessageBoxForm" && f.Text == "確認");
			Assert.False(dialog.is_edited);
		}

		// Registering asks first (its text is hidden); the friend and the call row are then written to the
		// tables the settings class (w.ac) names, which stops at its type initializer.
		[Fact]
		public void AddFriendAsksThenStopsAtTheSettings()
		{
			DialogAddFriend dialog = new DialogAddFriend(5, "山田", "0312345678");
			List<Form> seen;
			Exception stop = PressAndAnswer(dialog, "btn_ok", DialogResult.OK, out seen);

			Assert.Equal("山田", ((TextBox)Reflect.Get(dialog, "tbx_name")).Text);
			Assert.Contains(seen, f => f.GetType().Name == "MessageBoxForm");
			Assert.IsType<TypeInitializationException>(stop);
			Assert.NotEqual(DialogResult.OK, dialog.DialogResult);
		}
	}
}
