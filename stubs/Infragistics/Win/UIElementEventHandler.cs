// Stand-in for the vendor control library (not its code): handler of an event about one element of a control.
namespace Infragistics.Win
{
	public delegate void UIElementEventHandler(object sender, UIElementEventArgs e);
}
