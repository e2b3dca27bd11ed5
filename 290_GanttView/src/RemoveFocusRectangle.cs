using Infragistics.Win;

namespace GanttView
{
    /// <summary>
    /// A draw filter that leaves out the focus rectangle of the elements it is set on (the sample's
    /// tab control).
    /// </summary>
    class RemoveFocusRectangle : IUIElementDrawFilter
    {
        public bool DrawElement(Infragistics.Win.DrawPhase drawPhase, ref Infragistics.Win.UIElementDrawParams drawParams)
        {
            // The focus phase counts as drawn, so no focus rectangle is drawn.
            return true;
        }

        public DrawPhase GetPhasesToFilter(ref Infragistics.Win.UIElementDrawParams drawParams)
        {
            return DrawPhase.BeforeDrawFocus;
        }
    }
}
