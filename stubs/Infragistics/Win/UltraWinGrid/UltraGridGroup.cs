// Stand-in for the vendor control library (not its code): a group of columns of a band under a common header.
namespace Infragistics.Win.UltraWinGrid
{
	public class UltraGridGroup
	{
		internal UltraGridGroup(UltraGridBand band)
		{
			this.Band = band;
			this.Header = new GroupHeader(this);
			this.Columns = new GroupColumnsCollection(this);
		}

		/// <summary>The band's columns shown under this group.</summary>
		public GroupColumnsCollection Columns { get; private set; }

		public UltraGridBand Band { get; private set; }
		public GroupHeader Header { get; private set; }
		public int Width { get; set; }
		public string Key { get; set; }
	}
}
