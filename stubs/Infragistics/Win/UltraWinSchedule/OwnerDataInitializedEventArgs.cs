// Stand-in for the vendor control library (not its code): data of the event raised for each owner made from a bound row.
namespace Infragistics.Win.UltraWinSchedule
{
	public class OwnerDataInitializedEventArgs : System.EventArgs
	{
		public OwnerDataInitializedEventArgs(Owner owner)
		{
			this.Owner = owner;
		}

		public Owner Owner { get; private set; }
	}
}
