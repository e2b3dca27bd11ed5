// Written for the browser: the first commit calls this class but does not hold it; its behaviour follows the callers.
namespace SamplesBrowser
{
	/// <summary>
	/// Images of the browser's Graphics folder; the member name is the image's file name.
	/// </summary>
	public enum CachedImage
	{
		ApplicationBarButtonLaunchSample,
		ApplicationBarButtonOpenCSSolution,
		ApplicationBarButtonOpenVBSolution,
		ErrorHelp,
		ExpandCollapseLeft,
		ExpandCollapseRight,
		TreeFolder,
	}
}
