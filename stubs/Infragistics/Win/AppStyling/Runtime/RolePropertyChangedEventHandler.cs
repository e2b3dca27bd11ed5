// Stand-in for the vendor control library (not its code): handler of a change to a style role's property in the style editor.
namespace Infragistics.Win.AppStyling.Runtime
{
	public delegate void RolePropertyChangedEventHandler(object sender, RolePropertyChangedEventArgs e);
}
