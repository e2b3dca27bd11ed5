/*
 * Creation filter that detaches the navigation overflow quick-customize button element from its
 * parent's children as the element is being built.
 */
using Infragistics.Win;
using Infragistics.Win.UltraWinExplorerBar;

namespace Infragistics.Samples.CreationFilters
{
	/// <summary>
	/// Summary description for RemoveQuickCustomizeButtonCreationFilter.
	/// </summary>
	public class RemoveQuickCustomizeButtonCreationFilter : IUIElementCreationFilter
	{
		public bool BeforeCreateChildElements(UIElement parent)
		{
			if (parent is NavigationOverflowQuickCustomizeButtonUIElement && parent.Parent != null)
				parent.Parent.ChildElements.Remove(parent);
			
			// Returning false lets normal child creation continue; the removal above is the
			// filter's only effect.
			return false;
		}

		public void AfterCreateChildElements(UIElement parent)
		{
		}
	}
}
