// Stand-in for the vendor control library (not its code): the settings a tile panel gives its tiles (a tile's own settings win over the panel's unless Default).
namespace Infragistics.Win.Misc
{
	public class TileSettings
	{
		private TileHeaderPosition headerPosition;
		private DefaultableBoolean showCloseButton, showStateChangeButton;

		/// <summary>Called when a setting that changes how tiles look is set (the panel lays its tiles out again).</summary>
		internal System.Action Changed;

		public TileHeaderPosition HeaderPosition { get { return this.headerPosition; } set { this.headerPosition = value; this.Changed?.Invoke(); } }
		public DefaultableBoolean ShowCloseButton { get { return this.showCloseButton; } set { this.showCloseButton = value; this.Changed?.Invoke(); } }
		public DefaultableBoolean ShowStateChangeButton { get { return this.showStateChangeButton; } set { this.showStateChangeButton = value; this.Changed?.Invoke(); } }
		public DefaultableBoolean ShowTileShadow { get; set; }
		public System.Drawing.Size MaximumSize { get; set; }
	}
}
