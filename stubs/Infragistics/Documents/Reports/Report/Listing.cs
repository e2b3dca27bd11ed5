// Stand-in for the vendor control library (not its code): the settings of a table of contents or an index.
namespace Infragistics.Documents.Reports.Report
{
	public class Listing : TOC.ITOC, Index.IIndex
	{
		internal readonly System.Collections.Generic.List<ListingLevel> Levels = new System.Collections.Generic.List<ListingLevel>();

		internal Listing(bool index)
		{
			this.IsIndex = index;
		}

		internal bool IsIndex { get; private set; }

		public IndexAlphabet Alphabet { get; } = new IndexAlphabet();

		public ListingLevel AddLevel()
		{
			ListingLevel level = new ListingLevel();
			this.Levels.Add(level);
			return level;
		}

		TOC.ILevel TOC.ITOC.AddLevel()
		{
			return this.AddLevel();
		}

		Index.IIndexLevel Index.IIndex.AddLevel()
		{
			return this.AddLevel();
		}
	}
}
