// Stand-in for the vendor control library (not its code): the base of header elements (a grid's band, group or column header, a custom editor's header).
namespace Infragistics.Win
{
	public abstract class HeaderUIElementBase : UIElement
	{
		protected HeaderUIElementBase(UIElement parent)
			: base(parent)
		{
		}

		/// <summary>The flags say whether the header can be clicked or dragged (kept; the stand-in acts on neither).</summary>
		protected HeaderUIElementBase(UIElement parent, bool clickable, bool draggable)
			: base(parent)
		{
			this.Clickable = clickable;
			this.Draggable = draggable;
		}

		internal bool Clickable { get; private set; }
		internal bool Draggable { get; private set; }
	}
}
