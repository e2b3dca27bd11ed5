// Stand-in for the vendor control library (not its code): how a background gradient is aligned.
namespace Infragistics.Win
{
	public enum GradientAlignment
	{
		Default,
		Element,
		Container,
		Form,
	}
}
