using Infragistics.Win;

namespace Infragistics.Samples.DrawFilters
{
	/// <summary>
	/// This class will remove the focus retangle. 
	/// </summary>
	public class RemoveFocusRectangleDrawFilter : Infragistics.Win.IUIElementDrawFilter
	{
		DrawPhase Infragistics.Win.IUIElementDrawFilter.GetPhasesToFilter( ref UIElementDrawParams drawParams )
		{
			// Only the focus phase is filtered, for every element.
			return DrawPhase.BeforeDrawFocus;
		}

		// do nothing since we removed the focus
		bool Infragistics.Win.IUIElementDrawFilter.DrawElement( DrawPhase drawPhase, ref UIElementDrawParams drawParams )
		{
			// Returning true marks the focus phase as handled, so the control draws no focus
			// rectangle.
			return true;
		}
	}
}
