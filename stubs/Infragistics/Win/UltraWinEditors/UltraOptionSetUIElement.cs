// Stand-in for the vendor control library (not its code): the element that covers an option set.
namespace Infragistics.Win.UltraWinEditors
{
	public class UltraOptionSetUIElement : ControlUIElementBase
	{
		public UltraOptionSetUIElement(UltraOptionSet optionSet)
			: base(optionSet, optionSet, false)
		{
		}
	}
}
