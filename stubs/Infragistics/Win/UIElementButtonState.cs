// Stand-in for the vendor control library (not its code): the state a button is drawn in.
namespace Infragistics.Win
{
	public enum UIElementButtonState
	{
		StateNone,
	}
}
