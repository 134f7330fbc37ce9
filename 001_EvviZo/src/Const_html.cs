using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	/// <summary>
	/// The readable names FormConsultHistory.4 reads (its own resource table).
	/// </summary>
	internal static class Const_html
	{
		internal static readonly string l_linedConvKe = Conversions.ToString(ResourceStrings.gybdc());
		internal static readonly string l_linedCreateDtFormat = Conversions.ToString(ResourceStrings.gybdd());
		internal static readonly string l_linedEnd = Conversions.ToString(ResourceStrings.gybde());
		internal static readonly string l_linedFlagNull = Conversions.ToString(ResourceStrings.gybdf());
		internal static readonly string l_linedHead01 = Conversions.ToString(ResourceStrings.gybdg());
		internal static readonly string l_linedHead02 = Conversions.ToString(ResourceStrings.gybdh());
		internal static readonly string l_linedHead03 = Conversions.ToString(ResourceStrings.gybdi());
		internal static readonly string l_linedHead04 = Conversions.ToString(ResourceStrings.gybdj());
		internal static readonly string l_linedHead05 = Conversions.ToString(ResourceStrings.gybdk());
		internal static readonly string l_linedHead06 = Conversions.ToString(ResourceStrings.gybdl());
		internal static readonly string l_linedHead07 = Conversions.ToString(ResourceStrings.gybdm());
		internal static readonly string l_linedHead08 = Conversions.ToString(ResourceStrings.gybdn());
		internal static readonly string l_linedHead09 = Conversions.ToString(ResourceStrings.gybdo());
		internal static readonly string l_linedHead10 = Conversions.ToString(ResourceStrings.gybdp());
		internal static readonly string l_linedHead11 = Conversions.ToString(ResourceStrings.gybdq());
		internal static readonly string l_linedHead12 = Conversions.ToString(ResourceStrings.gybdr());
		internal static readonly string l_linedHead13 = Conversions.ToString(ResourceStrings.gybds());
		internal static readonly string l_linedHead14 = Conversions.ToString(ResourceStrings.gybdt());
		internal static readonly string l_linedHead15 = Conversions.ToString(ResourceStrings.gybdu());
		internal static readonly string l_linedHead16 = Conversions.ToString(ResourceStrings.gybdv());
		internal static readonly string l_linedHead17 = Conversions.ToString(ResourceStrings.gybdw());
		internal static readonly string l_linedHead18 = Conversions.ToString(ResourceStrings.gybdx());
		internal static readonly string l_linedHead19 = Conversions.ToString(ResourceStrings.gybdy());
		internal static readonly string l_linedHead20 = Conversions.ToString(ResourceStrings.gybdz());
		internal static readonly string l_linedHead21 = Conversions.ToString(ResourceStrings.gybea());
		internal static readonly string l_linedHead22 = Conversions.ToString(ResourceStrings.gybeb());
		internal static readonly string l_linedHead23 = Conversions.ToString(ResourceStrings.gybec());
		internal static readonly string l_linedHead24 = Conversions.ToString(ResourceStrings.gybed());
		internal static readonly string l_linedHead25 = Conversions.ToString(ResourceStrings.gybee());
		internal static readonly string l_linedHead26 = Conversions.ToString(ResourceStrings.gybef());
		internal static readonly string l_linedHead27 = Conversions.ToString(ResourceStrings.gybeg());
		internal static readonly string l_linedHead28 = Conversions.ToString(ResourceStrings.gybeh());
		internal static readonly string l_linedHead29 = Conversions.ToString(ResourceStrings.gybei());
		internal static readonly string l_linedHead30 = Conversions.ToString(ResourceStrings.gybej());
		internal static readonly string l_linedHead31 = Conversions.ToString(ResourceStrings.gybek());
		internal static readonly string l_linedHead32 = Conversions.ToString(ResourceStrings.gybel());
		internal static readonly string l_linedHead33 = Conversions.ToString(ResourceStrings.gybem());
		internal static readonly string l_linedHead34 = Conversions.ToString(ResourceStrings.gyben());
		internal static readonly string l_linedHead35 = Conversions.ToString(ResourceStrings.gybeo());
		internal static readonly string l_linedHead36 = Conversions.ToString(ResourceStrings.gybep());
		internal static readonly string l_linedHead37 = Conversions.ToString(ResourceStrings.gybeq());
		internal static readonly string l_linedHead38 = Conversions.ToString(ResourceStrings.gyber());
		internal static readonly string l_linedHead39 = Conversions.ToString(ResourceStrings.gybes());
		internal static readonly string l_linedHead40 = Conversions.ToString(ResourceStrings.gybet());
		internal static readonly string l_linedHead41 = Conversions.ToString(ResourceStrings.gybeu());
		internal static readonly string l_linedHead42 = Conversions.ToString(ResourceStrings.gybev());
		internal static readonly string l_linedHeadEnd = Conversions.ToString(ResourceStrings.gybew());
		internal static readonly string l_linedMidle = Conversions.ToString(ResourceStrings.gybex());
		internal static readonly string l_linedMidleNum = Conversions.ToString(ResourceStrings.gybey());
		internal static readonly string l_linedStart = Conversions.ToString(ResourceStrings.gybez());
		internal static readonly string l_linedZero = Conversions.ToString(ResourceStrings.gybfa());
	}
}
