// Stand-in for the maker's PckCore library: the types EvviZo's FormAccount declares fields of
// (PckCore.SpecData, CustomerData, CustomerDisplay, MultiSpecPanel). No member of them is used.
namespace PckCore
{
    public class SpecData
    {
    }

    public class CustomerData
    {
    }

    public class CustomerDisplay
    {
    }

    public class MultiSpecPanel : System.Windows.Forms.Panel
    {
    }
}
