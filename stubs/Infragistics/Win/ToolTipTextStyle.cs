// Stand-in for the vendor control library (not its code): whether tooltip text is plain or formatted markup.
namespace Infragistics.Win
{
	public enum ToolTipTextStyle
	{
		Default = 0,
		Raw = 1,
		Formatted = 2,
		Smart = 3,
	}
}
