// Stand-in for the vendor control library (not its code): the base of the elements that show text.
namespace Infragistics.Win
{
	public abstract class TextUIElementBase : UIElement
	{
		protected TextUIElementBase(UIElement parent)
			: base(parent)
		{
		}

		/// <summary>The item of the element the text is in (a cell's text gives the cell).</summary>
		public override Infragistics.Shared.ISelectableItem SelectableItem
		{
			get { return this.Parent == null ? null : this.Parent.SelectableItem; }
		}
	}
}
