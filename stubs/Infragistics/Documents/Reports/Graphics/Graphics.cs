// Stand-in for the vendor control library (not its code): a drawing surface that report pages draw themselves on (GDI+ underneath).
namespace Infragistics.Documents.Reports.Graphics
{
	public class Graphics
	{
		public Graphics(System.Drawing.Graphics graphics)
		{
			this.Native = graphics;
		}

		public System.Drawing.Graphics Native { get; private set; }

		public void Scale(float scaleX, float scaleY)
		{
			this.Native.ScaleTransform(scaleX, scaleY);
		}

		public void Flush()
		{
			this.Native.Flush();
		}
	}
}
