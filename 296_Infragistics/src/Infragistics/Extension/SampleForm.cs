using System.Windows.Forms;

namespace Infragistics.Extension
{
	/// <summary>
	/// A sample browser form for samples.
	/// </summary>
	public partial class SampleForm : Form
	{
		public SampleForm()
		{
			// Must run first; it creates PanelCenter and the other panels.
			InitializeComponent();
		}
	}
}
