using System.Windows.Forms;

namespace EvviZo
{
    public partial class DialogExecludeSales
    {
    }
}
