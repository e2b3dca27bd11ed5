// Stand-in for the vendor control library (not its code): the icon sets of icon conditional formats.
namespace Infragistics.Documents.Excel.ConditionalFormatting
{
	public enum FormatConditionIconSet
	{
		IconSet3Arrows,
	}
}
