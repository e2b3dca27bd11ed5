// Stand-in for the vendor control library (not its code): the look of an activity indicator.
namespace Infragistics.Win.UltraActivityIndicator
{
	public enum ActivityIndicatorViewStyle
	{
		Default,
		Standard,
		WindowsVista,
		Progress_50,
	}
}
