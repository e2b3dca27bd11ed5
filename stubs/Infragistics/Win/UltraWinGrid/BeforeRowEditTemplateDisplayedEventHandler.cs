// Stand-in for the vendor control library (not its code): the handler of a grid's BeforeRowEditTemplateDisplayed event.
namespace Infragistics.Win.UltraWinGrid
{
	public delegate void BeforeRowEditTemplateDisplayedEventHandler(object sender, BeforeRowEditTemplateDisplayedEventArgs e);
}
