// Stand-in for the vendor control library (not its code): whether a style's settings come before or after the control's own.
namespace Infragistics.Win.AppStyling
{
	public struct ResolutionOrderInfo
	{
		public bool UseStyleBefore { get; set; }
		public bool UseStyleAfter { get; set; }
	}
}
