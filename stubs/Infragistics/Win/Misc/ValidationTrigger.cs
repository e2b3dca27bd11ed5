// Stand-in for the vendor control library (not its code): the ValidationTrigger enumeration.
namespace Infragistics.Win.Misc
{
	public enum ValidationTrigger
	{
		Default,
		OnValidating,
		OnPropertyValueChanged,
		Programmatic
	}
}
