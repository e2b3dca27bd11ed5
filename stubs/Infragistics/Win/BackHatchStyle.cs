// Stand-in for the vendor control library (not its code): the hatch pattern of an appearance background.
namespace Infragistics.Win
{
	public enum BackHatchStyle
	{
		Default,
		None,
		Cross,
		LargeConfetti,
		LightHorizontal
	}
}
