// Stand-in for the vendor control library (not its code): whether a grid cell can be activated and edited.
namespace Infragistics.Win.UltraWinGrid
{
	public enum Activation
	{
		AllowEdit,
		ActivateOnly,
		NoEdit,
		Disabled
	}
}
