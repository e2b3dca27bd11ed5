// Stand-in for the vendor control library (not its code): the part of the Word writer class the first commit does not hold (the alignments of a cell).
using Infragistics.Documents.Word;

namespace Infragistics.Win.UltraWinGrid.WordWriter
{
	public partial class UltraGridWordWriter
	{
		/// <summary>The cell's alignments from its appearance: text vertical alignment for the cell, horizontal for the paragraph.</summary>
		private void GetAlignments(EmbeddableEditorBase editor, ref AppearanceData appData, out TableCellVerticalAlignment verticalAlignment, out ParagraphAlignment paragraphAlignment)
		{
			verticalAlignment = Utilities.GetTableCellVerticalAlignment(appData.TextVAlign);
			paragraphAlignment = Utilities.GetParagraphAlignment(appData.TextHAlign);
		}
	}
}
