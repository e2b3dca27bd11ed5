using Infragistics.Win;

namespace RadialMenuDemo
{
    /// <summary>
    /// To remove focus rectangle when clicking on any element, as it looks bad after the visual enhancements
    /// </summary>
    class RemoveFocusRectangle : IUIElementDrawFilter
    {
        public bool DrawElement(Infragistics.Win.DrawPhase drawPhase, ref Infragistics.Win.UIElementDrawParams drawParams)
        {
            // Returning true marks the focus phase as already drawn, so the default focus
            // rectangle is skipped.
            return true;
        }

        public DrawPhase GetPhasesToFilter(ref Infragistics.Win.UIElementDrawParams drawParams)
        {
            return DrawPhase.BeforeDrawFocus;
        }
    }
}
