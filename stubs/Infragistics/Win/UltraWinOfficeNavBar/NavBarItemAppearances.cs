// Stand-in for the vendor control library (not its code): the appearances of an Office navigation bar item.
namespace Infragistics.Win.UltraWinOfficeNavBar
{
	public class NavBarItemAppearances
	{
		public Infragistics.Win.Appearance Appearance { get; set; } = new Infragistics.Win.Appearance();
		public Infragistics.Win.Appearance HotTrackAppearance { get; set; } = new Infragistics.Win.Appearance();
		public Infragistics.Win.Appearance SelectedAppearance { get; set; } = new Infragistics.Win.Appearance();
	}
}
