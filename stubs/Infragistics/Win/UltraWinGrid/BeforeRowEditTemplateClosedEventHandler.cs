// Stand-in for the vendor control library (not its code): the handler of a grid's BeforeRowEditTemplateClosed event.
namespace Infragistics.Win.UltraWinGrid
{
	public delegate void BeforeRowEditTemplateClosedEventHandler(object sender, BeforeRowEditTemplateClosedEventArgs e);
}
