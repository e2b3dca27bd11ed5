// Stand-in for the vendor control library (not its code): the buttons of a track bar.
namespace Infragistics.Win.UltraWinEditors
{
	public class TrackBarButtonSettings
	{
		public Appearance IncrementButtonAppearance { get; } = new Appearance();
		public Appearance DecrementButtonAppearance { get; } = new Appearance();
		public DefaultableBoolean ShowIncrementButtons { get; set; }
		public DefaultableBoolean ShowMinMaxButtons { get; set; }
		public System.Drawing.Size ButtonSize { get; set; }
	}
}
