// Stand-in for the vendor control library (not its code): the header of a grid column.
namespace Infragistics.Win.UltraWinGrid
{
	public class ColumnHeader : HeaderBase
	{
		public int VisiblePosition { get; set; }
		public bool Fixed { get; set; }
		public DefaultableBoolean FixOnRight { get; set; }
		public TextOrientationInfo TextOrientation { get; set; }

		/// <summary>The column this header heads.</summary>
		public UltraGridColumn Column { get; internal set; }

		public override UltraGridBand Band
		{
			get { return this.Column == null ? null : this.Column.Band; }
		}
	}
}
