// Stand-in for the vendor control library (not its code): the editor of a time zone editor control: the list of the system's time zones.
using System.Collections.Generic;

namespace Infragistics.Win
{
	public class TimeZoneEditor : EmbeddableEditorBase
	{
		private List<TimeZoneInfo> timeZones;

		/// <summary>The system's time zones, the local one included.</summary>
		public IList<TimeZoneInfo> TimeZones
		{
			get
			{
				if (this.timeZones == null)
				{
					this.timeZones = new List<TimeZoneInfo>();
					System.TimeZoneInfo local = System.TimeZoneInfo.Local;
					bool hasLocal = false;
					foreach (System.TimeZoneInfo zone in System.TimeZoneInfo.GetSystemTimeZones())
					{
						hasLocal |= zone.Id == local.Id;
						this.timeZones.Add(new TimeZoneInfo(zone));
					}
					if (!hasLocal)
						this.timeZones.Insert(0, new TimeZoneInfo(local));
				}
				return this.timeZones;
			}
		}

		/// <summary>The local time zone's entry.</summary>
		internal TimeZoneInfo Local
		{
			get { return this.FindByStandardName(System.TimeZoneInfo.Local.StandardName); }
		}

		/// <summary>The time zone with the standard name, null if none.</summary>
		public TimeZoneInfo FindByStandardName(string standardName)
		{
			foreach (TimeZoneInfo zone in this.TimeZones)
				if (zone.StandardName == standardName)
					return zone;
			return null;
		}
	}
}
