// Stand-in for the vendor control library (not its code): the arguments of TabDragOver.
namespace Infragistics.Win.UltraWinTabbedMdi
{
	public class MdiTabDragOverEventArgs : MdiTabEventArgs
	{
		public MdiTabDragOverEventArgs(MdiTab tab) : base(tab)
		{
		}

		public bool DragOverAllowed { get; set; } = true;
	}
}
