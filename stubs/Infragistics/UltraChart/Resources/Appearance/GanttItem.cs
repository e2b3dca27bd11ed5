// Stand-in for the vendor control library (not its code): a Gantt task with its time entries.
using System.Collections.Generic;

namespace Infragistics.UltraChart.Resources.Appearance
{
	public class GanttItem : DataPointBase
	{
		private readonly List<GanttTimeEntry> times = new List<GanttTimeEntry>();

		public List<GanttTimeEntry> Times
		{
			get { return this.times; }
		}
	}
}
