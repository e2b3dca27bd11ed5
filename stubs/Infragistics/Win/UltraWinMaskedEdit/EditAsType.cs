// Stand-in for the vendor control library (not its code): the kind of value a masked editor edits.
namespace Infragistics.Win.UltraWinMaskedEdit
{
	public enum EditAsType
	{
		UseSpecifiedMask,
		Time,
		DateTime,
		String,
		Numeric,
		DependsOnMask,
		UInteger,
		Double
	}
}
