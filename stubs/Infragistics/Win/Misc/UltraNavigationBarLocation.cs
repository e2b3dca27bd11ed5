// Stand-in for the vendor control library (not its code): a location of a navigation bar: key, text, tag and its child locations.
namespace Infragistics.Win.Misc
{
	public class UltraNavigationBarLocation
	{
		private UltraNavigationBarLocationsCollection locations;

		public UltraNavigationBarLocation()
		{
		}

		public UltraNavigationBarLocation(string key, string text)
		{
			this.Key = key;
			this.Text = text;
		}

		public string Key { get; set; }
		public string Text { get; set; }
		/// <summary>The text shown for the location (its Text when not set).</summary>
		public string DisplayText { get { return this.displayText ?? this.Text; } set { this.displayText = value; } }
		private string displayText;
		public object Tag { get; set; }
		public bool IncludeTextInFullPath { get; set; } = true;
		public UltraNavigationBarLocation Parent { get; internal set; }
		public UltraNavigationBarLocationSettings Settings { get; } = new UltraNavigationBarLocationSettings();

		public UltraNavigationBarLocationsCollection Locations
		{
			get { return this.locations ?? (this.locations = new UltraNavigationBarLocationsCollection(this)); }
		}

		/// <summary>Whether a path segment names this location (by its text, display text or key).</summary>
		internal bool IsNamedBy(string segment)
		{
			return segment == this.Text || segment == this.DisplayText || segment == this.Key;
		}
	}
}
