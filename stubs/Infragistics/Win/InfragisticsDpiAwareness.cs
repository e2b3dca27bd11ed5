// Stand-in for the vendor control library (not its code): the DPI awareness levels the library supports.
namespace Infragistics.Win
{
	public enum InfragisticsDpiAwareness
	{
		DpiUnaware,
		SystemDpiAware,
		PerMonitorDpiAware,
	}
}
