namespace EvviZo
{
	// The results the sales entry (w.SalesEntryForm) reads back after OK (SalesEntryForm.PayMethod_Click) under their short names,
	// in declaration order: the card update, the self-register update and the card company.
	public partial class DialogSalesEditPayMethod
	{
		internal int UpdateCard
		{
			get { return cs_update_card; }
		}

		internal int UpdateSelfReg
		{
			get { return cs_update_selfreg; }
		}

		internal string UpdateCardCorp
		{
			get { return cs_update_card_corp; }
		}
	}
}
