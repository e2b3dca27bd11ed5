// Stand-in for the vendor control library (not its code): handles the AlertButtonClicked event of a desktop alert.
namespace Infragistics.Win.Misc
{
	public delegate void AlertButtonClickedHandler(object sender, AlertButtonClickedEventArgs e);
}
