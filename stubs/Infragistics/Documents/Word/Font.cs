// Stand-in for the vendor control library (not its code): the font of text in a Word document.
using System.Drawing;

namespace Infragistics.Documents.Word
{
	public class Font
	{
		public string Name { get; set; }
		/// <summary>Points; 0 for the document default.</summary>
		public float Size { get; set; }
		public bool Bold { get; set; }
		public bool Italic { get; set; }
		public Underline Underline { get; set; }
		public Color ForeColor { get; set; }

		public void Reset()
		{
			this.Name = null;
			this.Size = 0;
			this.Bold = false;
			this.Italic = false;
			this.Underline = Underline.None;
			this.ForeColor = Color.Empty;
		}
	}
}
