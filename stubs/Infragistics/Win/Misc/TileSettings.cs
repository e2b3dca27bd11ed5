// Stand-in for the vendor control library (not its code): the settings a tile panel gives its tiles; keeps what is set.
namespace Infragistics.Win.Misc
{
	public class TileSettings
	{
		public TileHeaderPosition HeaderPosition { get; set; }
		public DefaultableBoolean ShowCloseButton { get; set; }
		public DefaultableBoolean ShowStateChangeButton { get; set; }
		public DefaultableBoolean ShowTileShadow { get; set; }
		public System.Drawing.Size MaximumSize { get; set; }
	}
}
