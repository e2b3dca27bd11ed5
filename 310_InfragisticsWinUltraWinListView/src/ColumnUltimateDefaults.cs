/*
 * Last-resort fallback values for column header style, header border style and sub-item tip style;
 * ColumnSettingsResolved uses SubItemTipStyle when neither the column nor its control sets one.
 */
namespace Infragistics.Win.UltraWinListView
{
    #region ColumnUltimateDefaults

    internal class ColumnUltimateDefaults
    {
        #region Constructors

        public ColumnUltimateDefaults()
        {
        }
        #endregion Constructors

        #region Properties

        public static readonly HeaderStyle ColumnHeaderStyle = HeaderStyle.XPThemed;
        public static readonly UIElementBorderStyle ColumnHeaderBorderStyle = UIElementBorderStyle.RaisedSoft;
        public static readonly SubItemTipStyle SubItemTipStyle = SubItemTipStyle.ShowIfNeeded;
        #endregion
    }
    #endregion
}
