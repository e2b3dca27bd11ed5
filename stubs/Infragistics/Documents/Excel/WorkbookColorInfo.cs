// Stand-in for the vendor control library (not its code): a color of a workbook: a fixed color or the automatic one.
using System.Drawing;

namespace Infragistics.Documents.Excel
{
	public class WorkbookColorInfo
	{
		public static readonly WorkbookColorInfo Automatic = new WorkbookColorInfo();

		private readonly Color? color;

		private WorkbookColorInfo()
		{
		}

		public WorkbookColorInfo(Color color)
		{
			this.color = color;
		}

		public WorkbookColorInfo(Color color, double tint)
		{
			this.color = color;
			this.Tint = tint;
		}

		/// <summary>How much lighter (above 0) or darker (below 0) the color is, -1 to 1.</summary>
		public double? Tint { get; private set; }

		public bool IsAutomatic
		{
			get { return this.color == null; }
		}

		// The automatic color of text is black.
		public Color GetResolvedColor(Workbook workbook)
		{
			return this.color ?? System.Drawing.Color.Black;
		}

		public override bool Equals(object obj)
		{
			WorkbookColorInfo other = obj as WorkbookColorInfo;
			return other != null && other.color == this.color;
		}

		public override int GetHashCode()
		{
			return this.color.GetHashCode();
		}
	}
}
