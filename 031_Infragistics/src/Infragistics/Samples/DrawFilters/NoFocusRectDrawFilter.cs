/*
 * Draw filter that stops focus rectangles from being drawn.
 */
using Infragistics.Win;

namespace Infragistics.Samples.DrawFilters
{
	/// <summary>
	/// Summary description for NoFocusRectDrawFilter.
	/// </summary>
	public class NoFocusRectDrawFilter : IUIElementDrawFilter 
	{
		public DrawPhase GetPhasesToFilter(ref UIElementDrawParams drawParams)
		{
			return DrawPhase.BeforeDrawFocus;
		}

		public bool DrawElement(DrawPhase drawPhase, ref UIElementDrawParams drawParams)
		{
			// Returning true marks the focus phase as handled, so the default focus drawing is
			// skipped.
			return true;
		}

	}
}
