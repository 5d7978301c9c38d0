/*
 * Fixed dialog with no control box that shows which file a system update is copying.
 */
using System.Windows.Forms;

namespace PuWinPlusa
{
	public partial class frmCopiar : Form
	{
		public frmCopiar()
		{
			InitializeComponent();
		}
	}
}
