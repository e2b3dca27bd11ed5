// Stand-in for the vendor control library (not its code): a report colour.
namespace Infragistics.Documents.Reports.Graphics
{
	public class Color
	{
		public Color(System.Drawing.Color color)
		{
			this.Native = color;
		}

		public Color(int red, int green, int blue)
			: this(System.Drawing.Color.FromArgb(red, green, blue))
		{
		}

		public Color(byte red, byte green, byte blue)
			: this(System.Drawing.Color.FromArgb(red, green, blue))
		{
		}

		public System.Drawing.Color Native { get; private set; }

		public override bool Equals(object obj)
		{
			Color other = obj as Color;
			return other != null && other.Native.ToArgb() == this.Native.ToArgb();
		}

		public override int GetHashCode()
		{
			return this.Native.ToArgb();
		}

		/// <summary>The colour as #RRGGBB.</summary>
		public string ToHex()
		{
			return string.Format("#{0:X2}{1:X2}{2:X2}", this.Native.R, this.Native.G, this.Native.B);
		}
	}
}
