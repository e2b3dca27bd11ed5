// Stand-in for the vendor control library (not its code): the look of a message box.
namespace Infragistics.Win.UltraMessageBox
{
	public enum MessageBoxStyle
	{
		Default,
		Standard,
		Vista
	}
}
