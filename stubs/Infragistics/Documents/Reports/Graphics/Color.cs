// Stand-in for the vendor control library (not its code): a report colour.
namespace Infragistics.Documents.Reports.Graphics
{
	public class Color
	{
		public Color(System.Drawing.Color color)
		{
			this.Native = color;
		}

		public System.Drawing.Color Native { get; private set; }

		/// <summary>The colour as #RRGGBB.</summary>
		public string ToHex()
		{
			return string.Format("#{0:X2}{1:X2}{2:X2}", this.Native.R, this.Native.G, this.Native.B);
		}
	}
}
