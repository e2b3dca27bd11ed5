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

		/// <summary>A group the designer writes (key and a designer id); it joins a band through the band's Groups.AddRange.</summary>
		public UltraGridGroup(string key, int id)
			: this(null)
		{
			this.Key = key;
		}

		/// <summary>The group's place and size in the band's row layout.</summary>
		public RowLayoutGroupInfo RowLayoutGroupInfo { get; } = new RowLayoutGroupInfo();

		/// <summary>The band's columns shown under this group.</summary>
		public GroupColumnsCollection Columns { get; private set; }

		public UltraGridBand Band { get; internal set; }
		public GroupHeader Header { get; private set; }
		public int Width { get; set; }
		public string Key { get; set; }
	}
}
