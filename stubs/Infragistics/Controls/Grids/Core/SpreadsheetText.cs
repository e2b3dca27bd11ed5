// Stand-in for the vendor control library (not its code): measured cell text, in unzoomed units.
namespace Infragistics.Controls.Grids.Core
{
	public abstract class SpreadsheetText
	{
		public abstract double Height { get; }

		public abstract double Width { get; }
	}
}
