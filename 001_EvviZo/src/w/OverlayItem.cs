namespace w
{
    /// <summary>
    /// An overlay item of the karte screen (FormConsultHistory's muh and the mww list): Redraw draws it
    /// again, Release releases it. No code creates one.
    /// </summary>
    internal class OverlayItem
    {
        internal void Redraw()
        {
        }

        internal void Release()
        {
        }
    }
}
