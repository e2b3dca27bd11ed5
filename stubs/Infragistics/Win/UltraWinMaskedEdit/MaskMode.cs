// Stand-in for the vendor control library (not its code): how a mask's literals and prompts go into a value.
namespace Infragistics.Win.UltraWinMaskedEdit
{
	public enum MaskMode
	{
		Raw,
		IncludeLiterals,
		IncludeBoth,
	}
}
