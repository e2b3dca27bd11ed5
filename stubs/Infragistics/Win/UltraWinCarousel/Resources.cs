// Stand-in for the vendor control library (not its code): the carousel assembly's resource strings.
namespace Infragistics.Win.UltraWinCarousel
{
	public static class Resources
	{
		/// <summary>The text for a resource name: "PredefinedPath_EllipseBottom" gives "EllipseBottom", the name a predefined
		/// path (and the designer's copy of it) carries, so that a path's name finds its entry in a list of these texts.</summary>
		public static string GetString(string name)
		{
			return name.Substring(name.IndexOf('_') + 1);
		}
	}
}
