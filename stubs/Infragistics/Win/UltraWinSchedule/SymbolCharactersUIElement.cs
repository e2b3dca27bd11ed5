// Stand-in for the vendor control library (not its code): the element of the symbol characters (such as the recurrence mark) shown in an appointment.
namespace Infragistics.Win.UltraWinSchedule
{
	public class SymbolCharactersUIElement : UIElement
	{
		public SymbolCharactersUIElement(UIElement parent)
			: base(parent)
		{
		}
	}
}
