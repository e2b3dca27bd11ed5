// Stand-in for the vendor control library (not its code): the image a tooltip shows beside its title.
namespace Infragistics.Win
{
	public enum ToolTipImage
	{
		Default,
		None,
		Info,
		Warning,
		Error,
		Custom
	}
}
