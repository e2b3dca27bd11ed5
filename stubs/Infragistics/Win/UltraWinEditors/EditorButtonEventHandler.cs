// Stand-in for the vendor control library (not its code): the handler of an editor button's click.
namespace Infragistics.Win.UltraWinEditors
{
	public delegate void EditorButtonEventHandler(object sender, EditorButtonEventArgs e);
}
