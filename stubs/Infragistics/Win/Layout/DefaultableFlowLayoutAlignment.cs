// Stand-in for the vendor control library (not its code): how a flow layout aligns its items, or the default.
namespace Infragistics.Win.Layout
{
	public enum DefaultableFlowLayoutAlignment
	{
		Default = -1,
		Near = 0,
		Center = 1,
		Far = 2,
		Leading = 3
	}
}
