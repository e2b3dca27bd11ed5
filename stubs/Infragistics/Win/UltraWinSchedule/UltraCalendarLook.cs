// Stand-in for the vendor control library (not its code): the look shared by schedule controls.
using System.ComponentModel;

namespace Infragistics.Win.UltraWinSchedule
{
	public class UltraCalendarLook : Component
	{
		public UltraCalendarLook()
		{
		}

		public UltraCalendarLook(IContainer container) : this()
		{
			if (container != null)
				container.Add(this);
		}

		public ViewStyle ViewStyle { get; set; }
	}
}
