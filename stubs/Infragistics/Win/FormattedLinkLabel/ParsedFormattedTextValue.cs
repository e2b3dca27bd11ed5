// Stand-in for the vendor control library (not its code): formatted text parsed for display.
namespace Infragistics.Win.FormattedLinkLabel
{
	public class ParsedFormattedTextValue
	{
	}
}
