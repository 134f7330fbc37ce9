namespace g
{
    /// <summary>
    /// Column names of the sales rows that DialogSalesInsData reads.
    /// </summary>
    internal static class Unchange
    {
        /// <summary>労災の情報（9項目のカンマ区切り）</summary>
        internal const string COL_WORK_INSURER_INF = "work_insurer_inf";
    }
}
