// Written for the browser: the first commit calls this class but does not hold it; its behaviour follows the callers.
using Infragistics.Win;

namespace SamplesBrowser.DrawFilters
{
	internal class FeatureSamplesGridDrawFilter : IUIElementDrawFilter
	{
	}
}
