// Stand-in for the vendor control library (not its code): a filter that customizes how a control's elements are drawn.
namespace Infragistics.Win
{
	public interface IUIElementDrawFilter
	{
		/// <summary>The phases the filter wants to draw for the element.</summary>
		DrawPhase GetPhasesToFilter(ref UIElementDrawParams drawParams);

		/// <summary>Draws a phase; true means the phase was drawn by the filter.</summary>
		bool DrawElement(DrawPhase drawPhase, ref UIElementDrawParams drawParams);
	}
}
