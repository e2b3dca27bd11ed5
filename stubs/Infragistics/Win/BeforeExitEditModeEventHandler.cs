// Stand-in for the vendor control library (not its code): handler of an editor's BeforeExitEditMode event.
namespace Infragistics.Win
{
	public delegate void BeforeExitEditModeEventHandler(object sender, BeforeExitEditModeEventArgs e);
}
