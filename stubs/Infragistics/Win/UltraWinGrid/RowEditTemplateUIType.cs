// Stand-in for the vendor control library (not its code): how the user opens a row's edit template.
namespace Infragistics.Win.UltraWinGrid
{
	public enum RowEditTemplateUIType
	{
		Default,
		None,
		RowSelectorImage,
	}
}
