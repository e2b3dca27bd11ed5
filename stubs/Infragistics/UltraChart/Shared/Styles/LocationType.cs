// Stand-in for the vendor control library (not its code): how an annotation location is given.
namespace Infragistics.UltraChart.Shared.Styles
{
	public enum LocationType
	{
		PixelCoordinates,
		Percentage,
		DataValues
	}
}
