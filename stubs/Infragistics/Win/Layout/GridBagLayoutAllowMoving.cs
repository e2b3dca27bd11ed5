// Stand-in for the vendor control library (not its code): how the user may move a row-layout item.
namespace Infragistics.Win.Layout
{
	public enum GridBagLayoutAllowMoving
	{
		None,
		AllowOriginXChange,
		AllowOriginYChange,
		AllowAll,
	}
}
