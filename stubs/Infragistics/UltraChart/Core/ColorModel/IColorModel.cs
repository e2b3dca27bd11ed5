// Stand-in for the vendor control library (not its code): the colors a chart layer draws with.
namespace Infragistics.UltraChart.Core.ColorModel
{
	public interface IColorModel
	{
	}
}
