// Stand-in for the vendor control library (not its code): the arguments of TabGroupScrolled.
namespace Infragistics.Win.UltraWinTabbedMdi
{
	public class MdiTabGroupScrolledEventArgs : MdiTabGroupEventArgs
	{
		public MdiTabGroupScrolledEventArgs(MdiTabGroup tabGroup) : base(tabGroup)
		{
		}

	}
}
