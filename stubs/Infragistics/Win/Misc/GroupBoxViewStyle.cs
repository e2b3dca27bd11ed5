// Stand-in for the vendor control library (not its code): the look of a group box.
namespace Infragistics.Win.Misc
{
	public enum GroupBoxViewStyle
	{
		Default,
		XP,
		Office2003,
		Office2007,
		OneNote,
		Office2010,
		Window,
		Office2000,
		WindowsVista,
		Shell,
		Rectangular,
		OutlookGroup,
	}
}
