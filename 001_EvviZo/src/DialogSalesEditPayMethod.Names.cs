namespace EvviZo
{
	// The results the sales entry (w.ae) reads back after OK (ae.PayMethod_Click) under their short names,
	// in declaration order: the card update, the self-register update and the card company.
	public partial class DialogSalesEditPayMethod
	{
		internal int ijg
		{
			get { return cs_update_card; }
		}

		internal int ijh
		{
			get { return cs_update_selfreg; }
		}

		internal string iji
		{
			get { return cs_update_card_corp; }
		}
	}
}
