// Stand-in for the vendor control library (not its code): the GroupBoxCaptionAlignment enumeration.
namespace Infragistics.Win.Misc
{
	public enum GroupBoxCaptionAlignment
	{
		Default,
		Near,
		Center,
		Far
	}
}
