// Stand-in for the vendor control library (not its code): handles the DropDownButtonClicked event of a desktop alert.
namespace Infragistics.Win.Misc
{
	public delegate void DropDownButtonClickedHandler(object sender, DropDownButtonClickedEventArgs e);
}
