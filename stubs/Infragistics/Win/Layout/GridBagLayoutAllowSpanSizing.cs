// Stand-in for the vendor control library (not its code): which spans of a row-layout item the user may resize.
namespace Infragistics.Win.Layout
{
	public enum GridBagLayoutAllowSpanSizing
	{
		None,
		AllowSpanXChange,
		AllowSpanYChange,
		AllowAll,
	}
}
