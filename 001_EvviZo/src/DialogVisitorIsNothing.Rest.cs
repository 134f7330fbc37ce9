namespace EvviZo
{
	public partial class DialogVisitorIsNothing
	{
		/// <summary>
		/// The pet's name heads the question when the caller gave one.
		/// </summary>
		private void DialogVisitorIsNothing_Load(object sender, System.EventArgs e)
		{
			if (pet_name.Length > 0)
			{
				this.lbl_msg.Text = pet_name + global::System.Environment.NewLine + this.lbl_msg.Text;
			}
		}
	}
}
