/*
 * Replaces the text shown in the day view's heading area with a caption fixed at construction.
 * Every element is filtered in the after-draw phase, and only a HeadingAreaUIElement is acted on:
 * the TextUIElement found beneath it gets the stored caption.
 */
using Infragistics.Win;
using Infragistics.Win.UltraWinSchedule;
using Infragistics.Win.UltraWinSchedule.DayView;

namespace Infragistics.Samples.DrawFilters
{
	#region HeaderCaptionInDayViewDrawFilter
	/// <summary>
	/// Draw filter that allows changing the default header caption in the day view
	/// </summary>
	public class HeaderCaptionInDayViewDrawFilter : Infragistics.Win.IUIElementDrawFilter
	{
		private readonly string caption;

		public HeaderCaptionInDayViewDrawFilter(string caption)
		{
			this.caption = caption;
		}

		Infragistics.Win.DrawPhase Infragistics.Win.IUIElementDrawFilter.GetPhasesToFilter(ref Infragistics.Win.UIElementDrawParams drawParams)
		{
			// The phase is requested for every element; DrawElement does the type check.
			return Win.DrawPhase.AfterDrawElement;
		}

		bool Infragistics.Win.IUIElementDrawFilter.DrawElement(Infragistics.Win.DrawPhase drawPhase, ref Infragistics.Win.UIElementDrawParams drawParams)
		{
			if (drawParams.Element is Infragistics.Win.UltraWinSchedule.DayView.HeadingAreaUIElement)
			{
				Infragistics.Win.TextUIElement textElem = drawParams.Element.GetDescendant(typeof(Infragistics.Win.TextUIElement)) as Win.TextUIElement;

				// A heading without a TextUIElement descendant is left unchanged.
				if (textElem != null)
					textElem.Text = caption;
			}

			return false;
		}
	}
	#endregion HeaderCaptionInDayViewDrawFilter
}
