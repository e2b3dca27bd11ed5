// Stand-in for the vendor control library (not its code): the handler of the validator's ValidationError event.
namespace Infragistics.Win.Misc
{
	public delegate void ValidationErrorHandler(object sender, Infragistics.Win.UltraWinEditors.ValidationErrorEventArgs e);
}
