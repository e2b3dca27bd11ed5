// Stand-in for the vendor control library (not its code): the arguments of TabDropped.
namespace Infragistics.Win.UltraWinTabbedMdi
{
	public class MdiTabDroppedEventArgs : MdiTabEventArgs
	{
		public MdiTabDroppedEventArgs(MdiTab tab) : base(tab)
		{
		}

	}
}
