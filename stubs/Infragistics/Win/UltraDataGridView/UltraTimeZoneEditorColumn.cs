// Stand-in for the vendor control library (not its code): a data grid view column editing its cells in a time zone editor.
namespace Infragistics.Win.UltraDataGridView
{
	/// <summary>Its cells are edited as the font name column's are, in a combo listing the machine's time zones by offset and name (as in "(GMT-05:00) America/New_York"): the zone picked (or typed) is written back, text that names no zone is refused.</summary>
	public class UltraTimeZoneEditorColumn : UltraColumnBase
	{
		private readonly ValueList timeZones = new ValueList();

		public UltraTimeZoneEditorColumn()
			: base(new FontNameCell())
		{
			// Mono's display names are abbreviations that several zones share (SST), so the zone's id names it.
			foreach (System.TimeZoneInfo zone in System.TimeZoneInfo.GetSystemTimeZones())
			{
				string name = string.Format("(GMT{0}{1:hh\\:mm}) {2}", zone.BaseUtcOffset < System.TimeSpan.Zero ? "-" : "+", zone.BaseUtcOffset, zone.Id);
				this.timeZones.ValueListItems.Add(name, name);
			}
		}

		internal override IValueList ItemList
		{
			get { return this.timeZones; }
		}
	}
}
