// Stand-in for the vendor control library (not its code): a metafile image read from a file.
namespace Infragistics.Documents.Reports.Graphics
{
	public class Metafile
	{
		public Metafile(string fileName)
		{
			this.FileName = fileName;
			// The metafile is drawn once on a bitmap of its size, which the report writes like any image.
			using (System.Drawing.Image metafile = System.Drawing.Image.FromStream(new System.IO.MemoryStream(System.IO.File.ReadAllBytes(fileName))))
			{
				System.Drawing.Bitmap bitmap = new System.Drawing.Bitmap(System.Math.Max(1, metafile.Width), System.Math.Max(1, metafile.Height));
				using (System.Drawing.Graphics graphics = System.Drawing.Graphics.FromImage(bitmap))
					graphics.DrawImage(metafile, new System.Drawing.Rectangle(0, 0, bitmap.Width, bitmap.Height));
				this.Native = bitmap;
			}
		}

		public string FileName { get; private set; }

		public System.Drawing.Image Native { get; private set; }
	}
}
