using System;

namespace w
{
    /// <summary>
    /// One face image of a pet (a row of the face-image table): a = image id, mx = pet id,
    /// my = karte no, mz = sequence, na = date, nb = time/text. Listed in w.PetRecord.abe.
    /// </summary>
    internal class FaceImage
    {
        internal int a;
        internal int mx;
        internal string my = "";
        internal int mz;
        internal string na = "";
        internal string nb = "";
    }
}
