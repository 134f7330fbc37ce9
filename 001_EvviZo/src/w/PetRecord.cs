namespace w
{
    // The pet record (FormConsultHistory.mta): the karte's pieces read its key w under readable names.
    internal partial class PetRecord
    {
        internal int Id => w;
        internal int PetId => w;
        internal int SystemId => w;
        internal int seqNo => w;
    }
}
