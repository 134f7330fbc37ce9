using System;

namespace EvviZo
{
	/// <summary>
	/// Insurance rule codes of the accounting screen (FormAccount.8.cs:558-571): the calculation method and the
	/// plan code heads of the benefit-based rules. Like the other plan code heads (g.kk yhg/yhh/yhi in
	/// FormAccount.6.designer.cs) their text is hidden; they throw NotSupportedException.
	/// </summary>
	internal static class cls_Ins
	{
		internal static string const_InsMethod_guideline_Rule { get { throw new NotSupportedException("cls_Ins.const_InsMethod_guideline_Rule"); } }
		internal static string const_BenefitBasedRule_NYUUIN { get { throw new NotSupportedException("cls_Ins.const_BenefitBasedRule_NYUUIN"); } }
		internal static string const_BenefitBasedRule_SYUUIN { get { throw new NotSupportedException("cls_Ins.const_BenefitBasedRule_SYUUIN"); } }
	}
}
