/*
 * Holds the fallback values that ItemSettingsResolved uses for MaxLines, AllowEdit and
 * SelectionType when a setting is Default.
 */
namespace Infragistics.Win.UltraWinListView
{
	#region ItemUltimateDefaults

	internal class ItemUltimateDefaults
	{
		public static readonly int					MaxLines = 1;
		public static readonly bool					AllowEdit = false;
		public static readonly SelectionType		SelectionType = SelectionType.Extended;
	}

	#endregion
}
