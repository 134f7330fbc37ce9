namespace EvviZo
{
    /// <summary>
    /// The registry helper under the name DialogPrintSettingSpreadSheet uses: settings under the program's key (w.EtcFunction).
    /// </summary>
    internal static class RegistryUtil
    {
        internal static void SaveSetting(string section, string name, string value)
        {
            global::w.EtcFunction.SetRegValue(section, name, value);
        }
    }
}
