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

		private static readonly Infragistics.Shared.ResourceCustomizer customizer = new Infragistics.Shared.ResourceCustomizer();

		/// <summary>Customized strings of the library.</summary>
		public static Infragistics.Shared.ResourceCustomizer Customizer
		{
			get { return customizer; }
		}

		public static object GetObject(string name)
		{
			Size size;
			return imageSizes.TryGetValue(name, out size) ? new Bitmap(size.Width, size.Height) : null;
		}
	}
}
