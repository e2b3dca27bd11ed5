// Stand-in for the vendor control library (not its code): base of the list view's metrics objects, tied to one list view.
namespace Infragistics.Win.UltraWinListView
{
	public abstract class UltraListViewElement
	{
		internal UltraListViewElement(UltraListView listView)
		{
			this.ListView = listView;
		}

		internal UltraListView ListView { get; private set; }
	}
}
