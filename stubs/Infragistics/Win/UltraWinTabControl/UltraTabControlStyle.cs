// Stand-in for the vendor control library (not its code): the look of a tab control.
namespace Infragistics.Win.UltraWinTabControl
{
	public enum UltraTabControlStyle
	{
		Default,
		Flat,
		NotePage,
		NotePageFlat,
		Wizard,
		// 357's frm52MiscFeatures sets 5 and turns its pages by the tabs the user picks.
		VisualStudio2005,
		FlatThickBorder3D,
		StateButtons,
		// 270's VB sample sets 8 where its C# twin 351 names Office2007Ribbon.
		Office2007Ribbon,
		OneNote,
		Office2003,
		ExcelFlat,
		Office2007TransperantOnGlass,
		VisualStudio2008,
		ExplorerBarShowGroupHeaders,
		Office12Mode,
		VisioOffice2007,
		FlatThin,
		FlatThick,
		Office2010Backstage,
		VisualStudio,
	}
}
