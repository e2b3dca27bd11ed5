// Stand-in for the vendor control library (not its code): the buttons one desktop alert window shows.
using System.Collections.ObjectModel;

namespace Infragistics.Win.Misc
{
	public class DesktopAlertVisibleButtonsCollection : Collection<UltraDesktopAlertButton>
	{
		/// <summary>Makes the collection hold all of the alert's buttons.</summary>
		public void InitializeFrom(UltraDesktopAlert desktopAlert)
		{
			this.Clear();
			foreach (UltraDesktopAlertButton button in desktopAlert.AlertButtons)
				this.Add(button);
		}
	}
}
