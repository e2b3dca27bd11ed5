// Stand-in for the vendor control library (not its code): the pattern of a cell fill.
namespace Infragistics.Documents.Excel
{
	/// <summary>The patterns a workbook's cell fills have, in the order of the file format's pattern types (Workbook writes each as its type).</summary>
	public enum FillPatternStyle
	{
		None,
		Solid,
		MediumGray,
		DarkGray,
		LightGray,
		DarkHorizontal,
		DarkVertical,
		DarkDown,
		DarkUp,
		DarkGrid,
		DarkTrellis,
		LightHorizontal,
		LightVertical,
		LightDown,
		LightUp,
		LightGrid,
		LightTrellis,
		Gray125,
		Gray0625,
	}
}
