// Written for the browser: the first commit calls this class but does not hold it; its behaviour follows the callers.
using Infragistics.Win;

namespace SamplesBrowser.CreationFilters
{
	internal class LiveTileViewExpansionIndicatorCreationFilter : IUIElementCreationFilter
	{
		/// <summary>
		/// Whether the tile view is zoomed out; flipped each time the expansion indicator is used.
		/// </summary>
		public bool Zoomed { get; set; }

		/// <summary>The stand-in controls create no child elements, so there is nothing to change.</summary>
		public bool BeforeCreateChildElements(UIElement parent)
		{
			return false;
		}

		public void AfterCreateChildElements(UIElement parent)
		{
		}
	}
}
