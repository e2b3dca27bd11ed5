// Stand-in for the vendor control library (not its code): one bar of a Gantt item.
using System;

namespace Infragistics.UltraChart.Resources.Appearance
{
	public class GanttTimeEntry
	{
		public DateTime Start { get; set; }
		public DateTime End { get; set; }
	}
}
