// Stand-in for the vendor control library (not its code): a button of the desktop alert windows.
namespace Infragistics.Win.Misc
{
	public class UltraDesktopAlertButton
	{
		private Appearance appearance;

		public UltraDesktopAlertButton()
		{
		}

		public UltraDesktopAlertButton(string key)
		{
			this.Key = key;
		}

		public string Key { get; set; }
		public string ToolTipText { get; set; }

		public Appearance Appearance
		{
			get { return this.appearance ?? (this.appearance = new Appearance()); }
			set { this.appearance = value; }
		}
	}
}
