namespace EvviZo
{
	/// <summary>
	/// Insurance rule codes of the accounting screen (FormAccount.D): the calculation method and the
	/// plan code heads of the two benefit-based rules.
	/// </summary>
	internal static class cls_Ins
	{
		internal const string const_InsMethod_guideline_Rule = "ガイドライン";
		internal const string const_BenefitBasedRule_NYUUIN = "N";
		internal const string const_BenefitBasedRule_SYUUIN = "S";
	}
}
