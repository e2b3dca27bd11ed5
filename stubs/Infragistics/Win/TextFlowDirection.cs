// Stand-in for the vendor control library (not its code): the direction text flows in (Horizontal for the plain orientation).
namespace Infragistics.Win
{
	public enum TextFlowDirection
	{
		Horizontal,
		Vertical
	}
}
