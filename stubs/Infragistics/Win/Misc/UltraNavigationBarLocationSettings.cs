// Stand-in for the vendor control library (not its code): how a navigation bar's locations look.
namespace Infragistics.Win.Misc
{
	public class UltraNavigationBarLocationSettings
	{
		public Appearance Appearance { get; set; } = new Appearance();
	}
}
