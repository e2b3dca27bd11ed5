// Stand-in for the vendor control library (not its code): the look of a tab control.
namespace Infragistics.Win.UltraWinTabControl
{
	public enum UltraTabControlStyle
	{
		Default,
		Flat,
		NotePage,
		NotePageFlat,
		VisualStudio2005,
		Wizard,
		FlatThickBorder3D,
		StateButtons,
		ExplorerBarShowGroupHeaders,
		OneNote,
		Office2003,
		ExcelFlat,
		Office2007TransperantOnGlass,
		VisualStudio2008,
		Office2007Ribbon,
		Office12Mode,
		VisioOffice2007,
		FlatThin,
		FlatThick,
		Office2010Backstage,
		VisualStudio,
	}
}
