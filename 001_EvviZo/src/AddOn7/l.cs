using Microsoft.VisualBasic.CompilerServices;

namespace AddOn7
{
    // The table names and rename arguments of the older tables the main window converts (MDIParentStart.3.Designer.cs).
    internal static class l
    {
        internal static readonly string DEPT = Conversions.ToString(global::g.kk.goba());

        internal static readonly string IDX = Conversions.ToString(global::g.kk.gobb());

        internal static readonly string KART = Conversions.ToString(global::g.kk.gobc());

        internal static readonly string KIND = Conversions.ToString(global::g.kk.gobd());

        internal static readonly string MFEE = Conversions.ToString(global::g.kk.gobe());

        internal static readonly string MFILE = Conversions.ToString(global::g.kk.gobf());

        internal static readonly string MFILE_SUB = Conversions.ToString(global::g.kk.gobg());

        internal static readonly string MSTSERV = Conversions.ToString(global::g.kk.gobh());

        internal static readonly string PASSBOOK = Conversions.ToString(global::g.kk.gobi());

        internal static readonly string PERSON = Conversions.ToString(global::g.kk.gobj());

        internal static readonly string PET_TYPE_SECT = Conversions.ToString(global::g.kk.gobk());

        internal static readonly string PRICE = Conversions.ToString(global::g.kk.gobl());

        internal static readonly string RENAME_ARGS_A = Conversions.ToString(global::g.kk.gobm());

        internal static readonly string RENAME_ARGS_B = Conversions.ToString(global::g.kk.gobn());

        internal static readonly string RESERVE = Conversions.ToString(global::g.kk.gobo());

        internal static readonly string SR7RENPA = Conversions.ToString(global::g.kk.gobp());

        internal static readonly string STAMP_COLUMNS = Conversions.ToString(global::g.kk.gobq());

        internal static readonly string SYSM = Conversions.ToString(global::g.kk.gobr());

        internal static readonly string SYSTABLE = Conversions.ToString(global::g.kk.gobs());

        internal static readonly string TABLE = Conversions.ToString(global::g.kk.gobt());

        internal static readonly string TAXS = Conversions.ToString(global::g.kk.gobu());

        internal static readonly string TIMS = Conversions.ToString(global::g.kk.gobv());

        internal static readonly string TLOG = Conversions.ToString(global::g.kk.gobw());

        internal static readonly string TLOG_SOURCE = Conversions.ToString(global::g.kk.gobx());
    }
}
