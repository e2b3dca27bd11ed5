// Stand-in for the vendor control library (not its code): the handler of a grid's AfterRowEditTemplateClosed event.
namespace Infragistics.Win.UltraWinGrid
{
	public delegate void AfterRowEditTemplateClosedEventHandler(object sender, AfterRowEditTemplateClosedEventArgs e);
}
