// Stand-in for the vendor control library (not its code): the header of one list view column.
namespace Infragistics.Win.UltraWinListView
{
	public class UltraListViewColumnHeaderUIElement : UIElement
	{
		public UltraListViewColumnHeaderUIElement(UIElement parent, UltraListViewColumnBase column) : base(parent)
		{
			this.Initialize(column);
		}

		/// <summary>The column, or null for the filler header after the last column.</summary>
		public UltraListViewColumnBase Column { get; private set; }

		internal void Initialize(UltraListViewColumnBase column)
		{
			this.Column = column;
			this.PrimaryContext = column;
		}
	}
}
