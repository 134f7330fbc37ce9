namespace w
{
    // The members of the customer record that the customer screen uses beside the main window's.
    internal partial class a
    {
        internal string A = "";

        /// <summary>
        /// Copy of this customer.
        /// </summary>
        internal a mw()
        {
            return (a)MemberwiseClone();
        }
    }
}
