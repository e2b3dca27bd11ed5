// Stand-in for the vendor control library (not its code): the collapse button a splitter shows.
namespace Infragistics.Win.Misc
{
	public enum CollapseUIType
	{
		Default,
		None,
	}
}
