// Stand-in for the vendor control library (not its code): how the two arrows of a spin button are laid out.
namespace Infragistics.Win
{
	public enum SpinButtonTypes
	{
		Default,
		Vertical,
		Horizontal,
		NextItem,
		PreviousItem
	}
}
