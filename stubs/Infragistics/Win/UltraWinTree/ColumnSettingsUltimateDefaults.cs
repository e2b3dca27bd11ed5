// Stand-in for the vendor control library (not its code): the built-in column settings of the tree.
using System.Drawing;

namespace Infragistics.Win.UltraWinTree
{
	internal static class ColumnSettingsUltimateDefaults
	{
		public static readonly Size ColumnHeaderImageSize = new Size(16, 16);
	}
}
