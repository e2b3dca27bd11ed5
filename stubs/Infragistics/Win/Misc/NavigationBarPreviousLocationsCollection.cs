// Stand-in for the vendor control library (not its code): the locations a navigation bar visited, newest first.
using System.Collections.ObjectModel;

namespace Infragistics.Win.Misc
{
	public class NavigationBarPreviousLocationsCollection : Collection<object>
	{
		private readonly UltraNavigationBar owner;

		internal NavigationBarPreviousLocationsCollection(UltraNavigationBar owner)
		{
			this.owner = owner;
		}

		/// <summary>Drops the oldest locations beyond the owner's PreviousLocationsSettings.MaximumItems (0 keeps all).</summary>
		internal void VerifyCollectionSize()
		{
			UltraNavigationBarPreviousLocationsSettings settings = this.owner.PreviousLocationsSettings;
			while (settings.MaximumItemsLimited && this.Count > settings.MaximumItems)
				this.RemoveAt(this.Count - 1);
		}
	}
}
