// Stand-in for the vendor control library (not its code): how alpha levels are blended when drawing.
namespace Infragistics.Win
{
	public enum AlphaBlendMode
	{
		Optimized,
		Disabled,
		Standard,
		Enabled,
		CopyWithAlpha,
	}
}
