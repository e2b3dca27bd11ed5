// Stand-in for the vendor control library (not its code): a report text font.
namespace Infragistics.Documents.Reports.Graphics
{
	public class Font
	{
		private readonly System.Drawing.Font font;

		public Font(System.Drawing.Font font)
		{
			this.font = font;
		}

		public string Name { get { return this.font.Name; } }
		public float Size { get { return this.font.SizeInPoints; } }
		public bool Bold { get { return this.font.Bold; } }
		public bool Italic { get { return this.font.Italic; } }
		public bool Underline { get { return this.font.Underline; } }

		/// <summary>Marks the font as shared; the stand-in keeps it as it is.</summary>
		public void Seal()
		{
		}

		public System.Drawing.Font ToNative()
		{
			return this.font;
		}
	}
}
