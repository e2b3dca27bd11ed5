// Stand-in for the vendor control library (not its code): how the Word writer writes a table cell (cell and paragraph settings, font).
using Infragistics.Documents.Word;

namespace Infragistics.Win.UltraWinGrid.WordWriter
{
	public class WordTableCellSettings
	{
		private AppearanceData appData;

		internal WordTableCellSettings(TableCellProperties tableCellProperties, ref AppearanceData appData, GraphicsCache graphicsCache, ParagraphProperties paragraphProperties)
		{
			this.TableCellProperties = tableCellProperties;
			this.appData = appData;
			this.ParagraphProperties = paragraphProperties;
			this.Font = graphicsCache.GetFont(ref appData);
		}

		public TableCellProperties TableCellProperties { get; private set; }
		public ParagraphProperties ParagraphProperties { get; private set; }
		/// <summary>The font the cell's text is written in.</summary>
		public Font Font { get; private set; }

		internal AppearanceData AppData
		{
			get { return this.appData; }
		}
	}
}
