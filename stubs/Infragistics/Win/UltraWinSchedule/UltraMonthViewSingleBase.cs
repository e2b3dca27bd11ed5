// Stand-in for the vendor control library (not its code): the base of the month and week views, keeping their owner settings.
namespace Infragistics.Win.UltraWinSchedule
{
	public abstract class UltraMonthViewSingleBase : ControlWithActivityBase
	{
		public int MaximumOwnersInView { get; set; }
		public OwnerDisplayStyle OwnerDisplayStyle { get; set; }
		public OwnerNavigationStyle OwnerNavigationStyle { get; set; }
		public DefaultableBoolean ShowOwnerHeader { get; set; }

		/// <summary>The setting, with Default counting as True.</summary>
		public bool ShowOwnerHeaderResolved
		{
			get { return this.ShowOwnerHeader != DefaultableBoolean.False; }
		}
	}
}
