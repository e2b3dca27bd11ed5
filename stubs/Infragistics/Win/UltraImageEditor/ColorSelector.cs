// Stand-in for the vendor control library (not its code): colour helpers of the image editor.
using System.Drawing;

namespace Infragistics.Win.UltraImageEditor
{
	public static class ColorSelector
	{
		/// <summary>Colours with the same ARGB value are the same colour, named or not.</summary>
		public static bool IsSameColor(Color color1, Color color2)
		{
			return color1.ToArgb() == color2.ToArgb() && color1.IsEmpty == color2.IsEmpty;
		}
	}
}
