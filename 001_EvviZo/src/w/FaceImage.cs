using System;

namespace w
{
    /// <summary>
    /// One face image of a pet (a row of the face-image table), with its date (Timestamp) and
    /// time/text (ImageText). Listed in w.PetRecord.abe.
    /// </summary>
    internal class FaceImage
    {
        internal int Id;
        internal int PetId;
        internal string KarteNo = "";
        internal int Seq;
        internal string Timestamp = "";
        internal string ImageText = "";
    }
}
