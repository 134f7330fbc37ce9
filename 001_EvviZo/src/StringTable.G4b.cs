namespace EvviZo
{
	// The texts DialogConsultCommentAddEdit and DialogPsSetName read through StringTable: the
	// comment dialog's titles, prompts and last-comment query are hidden strings (g.kk).
	internal static partial class StringTable
	{
		internal static object CommentAddTitle() { return global::g.kk.gxbya(); }
		internal static object CommentEditTitle() { return global::g.kk.gxbyb(); }
		internal static object CommentAddConfirm() { return global::g.kk.gxbyc(); }
		internal static object CommentEditConfirm() { return global::g.kk.gxbyd(); }
		internal static object ConfirmCaption() { return global::g.kk.gxbye(); }
		internal static object LastCommentSql1() { return global::g.kk.gxbyf(); }
		internal static object LastCommentSql2() { return global::g.kk.gxbyg(); }
		internal static object LastCommentSql3() { return global::g.kk.gxbyh(); }
		internal static object LastCommentSql4() { return global::g.kk.gxbyi(); }
		internal static object LastCommentSql5() { return global::g.kk.gxbyj(); }
		internal static object LastCommentColumn() { return global::g.kk.gxbyk(); }

		// DialogPsSetName: the keys sent in place of Enter (on to the next field).
		internal static class Instance
		{
			internal static object EnterReplacementKeys() { return "{TAB}"; }
		}
	}
}
