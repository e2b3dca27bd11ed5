// Stand-in for the vendor control library (not its code): the fill of a cell.
namespace Infragistics.Documents.Excel
{
	/// <summary>
	/// Factories make each fill a pattern, linear or rectangular gradient; NoColor is a pattern
	/// fill of style None.
	/// </summary>
	public abstract class CellFill
	{
		public static readonly CellFill NoColor = new CellFillPattern(null, null, FillPatternStyle.None);

		public static CellFill CreateSolidFill(WorkbookColorInfo colorInfo)
		{
			return new CellFillPattern(colorInfo, null, FillPatternStyle.Solid);
		}

		public static CellFill CreatePatternFill(WorkbookColorInfo backgroundColorInfo, WorkbookColorInfo patternColorInfo, FillPatternStyle patternStyle)
		{
			return new CellFillPattern(backgroundColorInfo, patternColorInfo, patternStyle);
		}

		public static CellFill CreateLinearGradientFill(double angle, WorkbookColorInfo color1, WorkbookColorInfo color2)
		{
			return new CellFillLinearGradient { Angle = angle, Color1 = color1, Color2 = color2 };
		}

		public static CellFill CreateRectangularGradientFill(double left, double top, double right, double bottom, WorkbookColorInfo color1, WorkbookColorInfo color2)
		{
			return new CellFillRectangularGradient { Left = left, Top = top, Right = right, Bottom = bottom, Color1 = color1, Color2 = color2 };
		}
	}
}
