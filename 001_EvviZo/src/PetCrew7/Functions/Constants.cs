namespace PetCrew7.Functions
{
    // The names DialogVisitorAddCustPet gives its table, columns, connection and messages.
    internal static class Constants
    {
        internal static string TBL_CUSTDATA => global::w.ac.TBL_CUSTDATA;

        internal static string Conn => global::w.ac.ConnectionString1;

        internal const string TBCUSTID = "customer_id";

        internal const string TBL_CUST_NAME_FAMILY = "name_family";

        internal const string TBL_CUST_NAME_FIRST = "name_first";

        internal const string SPACE = " ";

        internal const string NUMBER = "番号";

        internal const string CUST_NO_NOTEXIST = "存在しない飼主番号です";

        internal const string CUST_NO_WRONG_DIGIT = "桁で入力してください";

        // A read owner number equal to the first of a pair is replaced by the second.
        internal const string COUNTRY_NUM_DEUTSCH = "";

        internal const string COUNTRY_NUM_DEUTSCH_MATCH = "";

        internal const string COUNTRY_NUM_KOKUASN = "";

        internal const string COUNTRY_NUM_KOKUASN_MATCH = "";

        // A pet name that holds something besides blanks.
        internal static bool IsMatch(string text)
        {
            return text != null && text.Trim().Length != 0;
        }
    }
}
