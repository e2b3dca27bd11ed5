// Stand-in for the vendor control library (not its code): the element of one list view item.
namespace Infragistics.Win.UltraWinListView
{
	public class UltraListViewItemUIElement : UIElement
	{
		public UltraListViewItemUIElement(UIElement parent, UltraListViewItem item) : base(parent)
		{
			this.Initialize(item);
		}

		public UltraListViewItem Item { get; private set; }

		/// <summary>The stand-in item elements hold no editor element.</summary>
		internal EmbeddableUIElementBase ItemEmbeddableElement
		{
			get { return null; }
		}

		internal void Initialize(UltraListViewItem item)
		{
			this.Item = item;
			this.PrimaryContext = item;
		}
	}
}
