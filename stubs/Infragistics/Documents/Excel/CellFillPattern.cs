// Stand-in for the vendor control library (not its code): a cell fill of a pattern in two colors.
namespace Infragistics.Documents.Excel
{
	public class CellFillPattern : CellFill
	{
		public CellFillPattern(WorkbookColorInfo backgroundColorInfo, WorkbookColorInfo patternColorInfo, FillPatternStyle patternStyle)
		{
			this.BackgroundColorInfo = backgroundColorInfo;
			this.PatternColorInfo = patternColorInfo;
			this.PatternStyle = patternStyle;
		}

		public WorkbookColorInfo BackgroundColorInfo { get; private set; }

		public WorkbookColorInfo PatternColorInfo { get; private set; }

		public FillPatternStyle PatternStyle { get; private set; }
	}
}
