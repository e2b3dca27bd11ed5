// Stand-in for the vendor control library (not its code): whether the system draws with visual styles.
using System.Windows.Forms;

namespace Infragistics.Win
{
	public static class XPThemes
	{
		public static bool ThemesSupported
		{
			get { return Application.RenderWithVisualStyles; }
		}
	}
}
