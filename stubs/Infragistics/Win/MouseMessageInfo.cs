// Stand-in for the vendor control library (not its code): a mouse message handed to selection strategies.
namespace Infragistics.Win
{
	public class MouseMessageInfo
	{
		public int X { get; set; }
		public int Y { get; set; }
		public System.Windows.Forms.MouseButtons Buttons { get; set; }
	}
}
