namespace w
{
    /// <summary>
    /// An overlay item of the karte screen (FormConsultHistory's muh and the mww list): wv draws it
    /// again, bH releases it. No code creates one.
    /// </summary>
    internal class OverlayItem
    {
        internal void wv()
        {
        }

        internal void bH()
        {
        }
    }
}
