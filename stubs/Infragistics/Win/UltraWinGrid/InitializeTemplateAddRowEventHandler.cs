// Stand-in for the vendor control library (not its code): handler of the grid's InitializeTemplateAddRow event.
namespace Infragistics.Win.UltraWinGrid
{
	public delegate void InitializeTemplateAddRowEventHandler(object sender, InitializeTemplateAddRowEventArgs e);
}
