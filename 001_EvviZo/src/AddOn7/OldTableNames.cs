/*
 * Names used when converting the older tables, kept in alphabetical order of field name. They are
 * static readonly fields rather than const, so callers read the values from the class at run time
 * instead of getting a copy at compile time. A value changed here therefore reaches callers
 * without rebuilding them.
 */
namespace AddOn7
{
    // The table names of the older tables the main window converts, the object type
    // each rename names, and the stamp columns the system table gets.
    internal static class OldTableNames
    {
        internal static readonly string DEPT = "DEPT";

        internal static readonly string IDX = "IDX";

        internal static readonly string KART = "KART";

        internal static readonly string KIND = "KIND";

        internal static readonly string MFEE = "MFEE";

        internal static readonly string MFILE = "MFILE";

        internal static readonly string MFILE_SUB = "MFILE_SUB";

        internal static readonly string MSTSERV = "MSTSERV";

        internal static readonly string PASSBOOK = "PASSBOOK";

        internal static readonly string PERSON = "PERSON";

        internal static readonly string PET_TYPE_SECT = "PET_TYPE_SECT";

        internal static readonly string PRICE = "PRICE";

        /// <summary>
        /// The single quotes are part of the value, so the text can be placed into SQL as a string
        /// literal without adding quotes. RENAME_ARGS_B has the same form.
        /// </summary>
        internal static readonly string RENAME_ARGS_A = "'OBJECT'";

        internal static readonly string RENAME_ARGS_B = "'COLUMN'";

        internal static readonly string RESERVE = "RESERVE";

        internal static readonly string SR7RENPA = "SR7RENPA";

        internal static readonly string[] STAMP_COLUMNS = { "INS_DATE", "UPD_DATE" };

        internal static readonly string SYSM = "SYSM";

        internal static readonly string SYSTABLE = "SYSTABLE";

        internal static readonly string TABLE = "TABLE";

        internal static readonly string TAXS = "TAXS";

        internal static readonly string TIMS = "TIMS";

        internal static readonly string TLOG = "TLOG";

        internal static readonly string TLOG_SOURCE = "TLOG_SOURCE";
    }
}
