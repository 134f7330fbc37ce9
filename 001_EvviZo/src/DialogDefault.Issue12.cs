using System.Drawing;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	// FormDM.4.cs passes hidden texts (g.kk accessors, typed object) as message and title.
	public partial class DialogDefault
	{
		public DialogDefault(object msg, object title, MessageBoxButtons buttons, Icon icon)
			: this(Conversions.ToString(msg), Conversions.ToString(title), buttons, icon)
		{
		}
	}
}
