// Stand-in for the vendor control library (not its code): how a row edit template shows.
namespace Infragistics.Win.UltraWinGrid
{
	public enum RowEditTemplateDisplayMode
	{
		Default,
		Modal,
		Modeless,
		Popup,
		AnchoredToRow,
	}
}
