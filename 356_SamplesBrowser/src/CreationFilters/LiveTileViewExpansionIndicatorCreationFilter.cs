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
	}
}
