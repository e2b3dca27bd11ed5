// Stand-in for the vendor control library (not its code): the handler of a control's PropertyChanged event (a change of one of its settings).
namespace Infragistics.Win
{
	public delegate void PropertyChangedEventHandler(object sender, PropertyChangedEventArgs e);
}
