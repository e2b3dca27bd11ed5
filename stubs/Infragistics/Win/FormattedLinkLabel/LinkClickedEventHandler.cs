// Stand-in for the vendor control library (not its code): handler of a click on a link of a formatted link label.
namespace Infragistics.Win.FormattedLinkLabel
{
	public delegate void LinkClickedEventHandler(object sender, LinkClickedEventArgs e);
}
