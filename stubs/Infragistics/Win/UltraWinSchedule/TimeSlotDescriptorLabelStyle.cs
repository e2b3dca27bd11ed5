// Stand-in for the vendor control library (not its code): when a day view labels its time slot descriptors.
namespace Infragistics.Win.UltraWinSchedule
{
	public enum TimeSlotDescriptorLabelStyle
	{
		Default,
	}
}
