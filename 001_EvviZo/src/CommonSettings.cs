namespace EvviZo
{
    /// <summary>
    /// FormSales names the constants class w.ac by this name (global::EvviZo.CommonSettings.X), which needs a real type.
    /// </summary>
    internal class CommonSettings : global::w.ac
    {
    }
}
