namespace TouchEnabledEditorsAndGridElements.CS
{
	using Infragistics.Win;

	/// <summary>
	/// A draw filter that keeps a control from drawing its focus rectangle.
	/// </summary>
	public class RemoveFocusRectangle : IUIElementDrawFilter
	{
		public DrawPhase GetPhasesToFilter(ref UIElementDrawParams drawParams)
		{
			return DrawPhase.BeforeDrawFocus;
		}

		public bool DrawElement(DrawPhase drawPhase, ref UIElementDrawParams drawParams)
		{
			// True tells the control the focus is drawn, so it draws none.
			return true;
		}
	}
}
