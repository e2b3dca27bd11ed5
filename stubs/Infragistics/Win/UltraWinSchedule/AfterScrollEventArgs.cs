// Stand-in for the vendor control library (not its code): the data of a schedule view's AfterScroll event.
namespace Infragistics.Win.UltraWinSchedule
{
	public class AfterScrollEventArgs : System.EventArgs
	{
		public AfterScrollEventArgs(System.DateTime oldFirstVisibleDay)
		{
			this.OldFirstVisibleDay = oldFirstVisibleDay;
		}

		/// <summary>The day that was shown first before the scroll.</summary>
		public System.DateTime OldFirstVisibleDay { get; private set; }
	}
}
