namespace g
{
    /// <summary>
    /// Full-width digits as the insurance flags store them.
    /// </summary>
    internal static class ZenkakiNumber
    {
        internal const string _1 = "１";
    }
}
