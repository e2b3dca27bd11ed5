// Stand-in for the vendor control library (not its code): an object that presets can be applied to.
namespace Infragistics.Win
{
	public interface ISupportPresets
	{
	}
}
