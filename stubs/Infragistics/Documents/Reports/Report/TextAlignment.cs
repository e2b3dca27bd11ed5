// Stand-in for the vendor control library (not its code): where text sits in its area.
namespace Infragistics.Documents.Reports.Report
{
	public class TextAlignment
	{
		public TextAlignment()
		{
		}

		public TextAlignment(Alignment horizontal)
		{
			this.Horizontal = horizontal;
		}

		public static TextAlignment Left { get { return new TextAlignment(Alignment.Left); } }
		public static TextAlignment Center { get { return new TextAlignment(Alignment.Center); } }
		public static TextAlignment Right { get { return new TextAlignment(Alignment.Right); } }
		public static TextAlignment Justify { get { return new TextAlignment(Alignment.Justify); } }

		public Alignment Horizontal { get; set; }
		public Alignment Vertical { get; set; } = Alignment.Top;

		/// <summary>Marks the alignment as shared; the stand-in keeps it as it is.</summary>
		public void Seal()
		{
		}
	}
}
