// Stand-in for the vendor control library (not its code): the carousel assembly's resource strings.
using System.Text.RegularExpressions;

namespace Infragistics.Win.UltraWinCarousel
{
	public static class Resources
	{
		/// <summary>The text for a resource name: "PredefinedPath_EllipseBottom" gives "Ellipse Bottom".</summary>
		public static string GetString(string name)
		{
			string key = name.Substring(name.IndexOf('_') + 1);
			return Regex.Replace(key, "(?<=[a-z])(?=[A-Z])", " ");
		}
	}
}
