// Stand-in for the vendor control library (not its code): how a formatted link label reads its value.
namespace Infragistics.Win.FormattedLinkLabel
{
	public enum TreatValueAs
	{
		Auto,
		FormattedText
	}
}
