// Written for the browser: the first commit calls this class but does not hold it; its behaviour follows the callers.
using Infragistics.Win;

namespace SamplesBrowser.DrawFilters
{
	internal class UltraToolbarsManagerDrawFilter : IUIElementDrawFilter
	{
		/// <summary>The filter takes over no drawing phase.</summary>
		public DrawPhase GetPhasesToFilter(ref UIElementDrawParams drawParams)
		{
			return DrawPhase.None;
		}

		public bool DrawElement(DrawPhase drawPhase, ref UIElementDrawParams drawParams)
		{
			return false;
		}
	}
}
