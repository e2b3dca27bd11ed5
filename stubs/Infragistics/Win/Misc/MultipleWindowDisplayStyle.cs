// Stand-in for the vendor control library (not its code): how several open desktop alert windows are placed.
namespace Infragistics.Win.Misc
{
	public enum MultipleWindowDisplayStyle
	{
		Default,
		Tiled,
		Cascaded,
	}
}
