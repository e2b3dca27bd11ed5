// Stand-in for the vendor control library (not its code): the lines between tree nodes.
namespace Infragistics.Win.UltraWinTree
{
	public enum NodeConnectorStyle
	{
		Default,
		None,
		Dotted,
		Solid,
		RootOnly,
		Dashed,
	}
}
