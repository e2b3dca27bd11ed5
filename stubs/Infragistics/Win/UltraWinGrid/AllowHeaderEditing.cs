// Stand-in for the vendor control library (not its code): whether the user may edit a kind of header's caption.
namespace Infragistics.Win.UltraWinGrid
{
	public enum AllowHeaderEditing
	{
		Default,
		True
	}
}
