/*
 * Plain data holder for one customer: two ints, three decimals, two bools and many strings. Every
 * string declared here starts as "" rather than null, so a freshly built record can be read and
 * concatenated without null checks. mw hands out a separate copy, so the customer screen can
 * change its copy without touching the main window's record.
 */
namespace w
{
    // The customer record the main window keeps for the customer it has open (MDIParentStart._session), filled
    // from the customer table by MDIParentStart.LoadCustomerRecord; the customer screen copies it (mw).
    internal partial class CustomerRecord
    {
        internal int me;
        internal int w;
        internal decimal mk;
        internal decimal ml;
        internal decimal mq;
        internal bool mo;
        internal bool mp;
        /// <summary>
        /// Names such as B, D and mf stand as they are; what each holds is set by the code that
        /// fills them.
        /// </summary>
        internal string B = "";
        internal string D = "";
        internal string E = "";
        internal string F = "";
        internal string G = "";
        internal string H = "";
        internal string J = "";
        internal string K = "";
        internal string L = "";
        internal string M = "";
        internal string N = "";
        internal string O = "";
        internal string Q = "";
        internal string R = "";
        internal string S = "";
        internal string T = "";
        internal string U = "";
        internal string V = "";
        internal string W = "";
        internal string X = "";
        internal string b = "";
        internal string c = "";
        internal string d = "";
        internal string e = "";
        internal string g = "";
        internal string h = "";
        internal string j = "";
        internal string mf = "";
        internal string mg = "";
        internal string mh = "";
        internal string mi = "";
        internal string mj = "";
        internal string mn = "";
        internal string mr = "";
        internal string mt = "";
        internal string mu = "";
        internal string mv = "";
        internal string q = "";
        internal string r = "";
        internal string s = "";
        internal string t = "";
        internal string v = "";
        internal string x = "";
        internal string y = "";
        internal string z = "";

        internal string A = "";

        /// <summary>
        /// Copy of this customer.
        /// </summary>
        internal CustomerRecord mw()
        {
            // MemberwiseClone is a shallow copy, but every field declared here is a value type or
            // an immutable string, so changing a field on the copy leaves the original unchanged.
            return (CustomerRecord)MemberwiseClone();
        }
    }
}
