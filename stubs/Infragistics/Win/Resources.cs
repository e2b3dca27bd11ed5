// Stand-in for the vendor control library (not its code): the library's own resources, used inside the library; its images are blank placeholders.
using System.Collections.Generic;
using System.Drawing;

namespace Infragistics.Win
{
	internal class Resources
	{
		private static readonly Dictionary<string, Size> imageSizes = new Dictionary<string, Size>
		{
			{ "LargeWatermark", new Size(100, 40) },
		};

		private Resources()
		{
		}

		public static object GetObject(string name)
		{
			Size size;
			return imageSizes.TryGetValue(name, out size) ? new Bitmap(size.Width, size.Height) : null;
		}
	}
}
