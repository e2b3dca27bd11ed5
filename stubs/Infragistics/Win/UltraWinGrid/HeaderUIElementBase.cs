// Stand-in for the vendor control library (not its code): the element of a band, group or column header.
namespace Infragistics.Win.UltraWinGrid
{
	public abstract class HeaderUIElementBase : UIElement
	{
		protected HeaderUIElementBase(UIElement parent)
			: base(parent)
		{
		}

		/// <summary>The item that supplies the header's tool tip (kept; the stand-in shows no tool tips itself).</summary>
		public IToolTipItem ToolTipItem { get; set; }
	}
}
