// Stand-in for the vendor control library (not its code): space on the four sides of an area (-1: the default; keeps what is set).
namespace Infragistics.Win
{
	public class Margins
	{
		public int Left { get; set; } = -1;
		public int Top { get; set; } = -1;
		public int Right { get; set; } = -1;
		public int Bottom { get; set; } = -1;
	}
}
