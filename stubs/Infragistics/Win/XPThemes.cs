// Stand-in for the vendor control library (not its code): whether the system draws with visual styles.
using System.Windows.Forms;

namespace Infragistics.Win
{
	public static class XPThemes
	{
		/// <summary>Raised when the system theme changes (never here: the theme does not change under the stand-in).</summary>
		public static event System.EventHandler ThemeChanged;

		/// <summary>The name of the system's colour scheme (none without Windows themes: empty).</summary>
		public static string CurrentThemeName
		{
			get { return string.Empty; }
		}

		public static bool ThemesSupported
		{
			get { return Application.RenderWithVisualStyles; }
		}
	}
}
