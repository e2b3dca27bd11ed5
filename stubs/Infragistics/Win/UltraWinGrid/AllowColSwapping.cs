// Stand-in for the vendor control library (not its code): whether the user may swap columns.
namespace Infragistics.Win.UltraWinGrid
{
	public enum AllowColSwapping
	{
		Default,
		NotAllowed,
		WithinBand,
		WithinGroup,
	}
}
