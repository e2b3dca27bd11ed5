// Stand-in for the vendor control library (not its code): the element of a grid header (its caption text inside).
namespace Infragistics.Win.UltraWinGrid
{
	public class HeaderUIElement : UIElement
	{
		private readonly HeaderBase header;

		public HeaderUIElement(UIElement parent, HeaderBase header)
			: base(parent)
		{
			this.header = header;
			this.PrimaryContext = header;
		}

		public HeaderBase Header
		{
			get { return this.header; }
		}

		public override ISelectableItem SelectableItem
		{
			get { return this.header; }
		}

		/// <summary>The caption's text element fills the header.</summary>
		protected override void PositionChildElements()
		{
			TextUIElement text = (TextUIElement)ExtractExistingElement(this.childElementsCollection, typeof(TextUIElement), true) ?? new TextUIElement(this, this.header.Caption);
			text.Text = this.header.Caption;
			text.Rect = this.Rect;
			this.ChildElements.Clear();
			this.ChildElements.Add(text);
		}
	}
}
