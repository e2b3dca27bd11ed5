/*
 * Works out the settings a list view column actually uses. For each setting it takes the column's
 * own value first, then the owning control's view settings, then a fixed fallback. Each property
 * reads the current view first, so moving, sizing, sorting and sort indicators are all off outside
 * Details view. When the column has no control, each property falls back to the static defaults of
 * the settings classes. DefaultableBoolean settings follow one pattern: True wins, Default defers
 * to the control-level boolean, and anything else yields false. IdealHeaderWidth combines several
 * of these: it resolves the header appearance, measures Text, and adds padding, image, sort
 * indicator and border widths.
 */
using System;
using System.Drawing;

namespace Infragistics.Win.UltraWinListView
{
    #region ColumnSettingsResolved

    /// <summary>
    /// Holds only the column reference and computes every property on each read, so results follow
    /// later changes to the column or its control without any invalidation step.
    /// </summary>
    internal class ColumnSettingsResolved
    {
        #region Member Variables

        private const HAlign defaultColumnHeaderTextHAlign = HAlign.Center;
        private const VAlign defaultColumnHeaderTextVAlign = VAlign.Middle;
        private const HAlign defaultImageHAlign = HAlign.Left;
        private const VAlign defaultImageVAlign = VAlign.Middle;
        private const TextTrimming defaultTextTrimming = TextTrimming.EllipsisWord;
        private const Sorting defaultSorting = Sorting.Ascending;
        private const VAlign defaultSubItemTextVAlign = VAlign.Top;
        /// <summary>
        /// Fallback width for a sub-item column whose own Width is zero or negative; a main column
        /// falls back to 200 instead.
        /// </summary>
        internal const int defaultHeaderWidth = 100;

        private static readonly Color defaultColumnHeaderBackColor = SystemColors.Control;
        private static readonly Color defaultColumnHeaderForeColor = SystemColors.WindowText;
        private static readonly Color defaultSubItemBackColor = SystemColors.Window;
        private static readonly Color defaultSubItemForeColor = SystemColors.WindowText;
        private static readonly System.Windows.Forms.Cursor defaultCursor = System.Windows.Forms.Cursors.Default;

        private UltraListViewColumnBase column;

        #endregion // Member Variables

        internal ColumnSettingsResolved(UltraListViewColumnBase column)
        {
            this.column = column;
        }

        #region Properties

        private UltraListView Control
        {
            get { return this.column.Control; }
        }

        /// <summary>
        /// Falls back to UltraListView.defaultView for a column with no control, so view-dependent
        /// properties still choose a branch for a detached column.
        /// </summary>
        private UltraListViewStyle View
        {
            get
            {
                if (this.Control == null)
                    return UltraListView.defaultView;

                return this.Control.View;
            }
        }

        internal bool IsMainColumn
        {
            get { return this.column is UltraListViewMainColumn; }
        }

        /// <summary>
        /// Only Details view allows moving. Example: column AllowMoving Default with control
        /// AllowColumnMoving true gives true, while column False gives false whatever the control
        /// says.
        /// </summary>
        internal bool AllowMoving
        {
            get
            {
                if (this.View != UltraListViewStyle.Details)
                    return false;

                UltraListView ctrl = this.column.Control;
                DefaultableBoolean val = this.column.AllowMoving;
                // Without a control, the static default of UltraListViewDetailsSettings stands in
                // for the control-level setting.
                bool valCtrl = ctrl != null ? ctrl.ViewSettingsDetails.AllowColumnMoving : UltraListViewDetailsSettings.defaultAllowColumnMoving;

                switch (val)
                {
                    case DefaultableBoolean.True:
                        return true;
                    case DefaultableBoolean.Default:
                        return valCtrl;
                }
                // False and any other value end up here, so an explicit False on the column
                // overrides a control-level true.
                return false;
            }
        }

        /// <summary>
        /// Same layering as AllowMoving. AutoSizeMode also depends on this, so any view other than
        /// Details gives no auto-sizing.
        /// </summary>
        internal bool AllowSizing
        {
            get
            {
                if (this.View != UltraListViewStyle.Details)
                    return false;

                UltraListView ctrl = this.column.Control;
                DefaultableBoolean val = this.column.AllowSizing;
                bool valCtrl = ctrl != null ? ctrl.ViewSettingsDetails.AllowColumnSizing : UltraListViewDetailsSettings.defaultAllowColumnSizing;

                switch (val)
                {
                    case DefaultableBoolean.True:
                        return true;
                    case DefaultableBoolean.Default:
                        return valCtrl;
                }
                return false;
            }
        }

        /// <summary>
        /// Same layering as AllowMoving, using the control's AllowColumnSorting as the Default
        /// fallback.
        /// </summary>
        internal bool AllowSorting
        {
            get
            {
                if (this.View != UltraListViewStyle.Details)
                    return false;

                UltraListView ctrl = this.column.Control;
                DefaultableBoolean val = this.column.AllowSorting;
                bool valCtrl = ctrl != null ? ctrl.ViewSettingsDetails.AllowColumnSorting : UltraListViewDetailsSettings.defaultAllowColumnSorting;

                switch (val)
                {
                    case DefaultableBoolean.True:
                        return true;
                    case DefaultableBoolean.Default:
                        return valCtrl;
                }
                return false;
            }
        }

        /// <summary>
        /// Precedence: the column's Editor, then the Editor of EditorComponent, then the control's
        /// EmbeddableEditorManager for this column. The result is null only when neither is set and
        /// the column has no control.
        /// </summary>
        internal EmbeddableEditorBase Editor
        {
            get
            {
                EmbeddableEditorBase valEditor = this.column.Editor;
                // The 'as' cast yields null for a component that does not implement
                // IProvidesEmbeddableEditor, so such a component is skipped and the search moves
                // on to the control.
                IProvidesEmbeddableEditor valEditorComponent = this.column.EditorComponent as IProvidesEmbeddableEditor;

                EmbeddableEditorBase editor = valEditor != null ? valEditor : (valEditorComponent != null ? valEditorComponent.Editor : null);

                if (editor != null)
                    return editor;
                else
                {
                    UltraListView ctrl = this.column.Control;
                    if (ctrl == null)
                        return null;
                    return ctrl.EmbeddableEditorManager.GetEditor(this.column);
                }
            }
        }

        /// <summary>
        /// Null text applies only in Details and Tiles views; every other view gets an empty
        /// string. A non-empty column NullText wins over the control's NullText for the current
        /// view.
        /// </summary>
        internal string NullText
        {
            get
            {
                switch (this.View)
                {
                    case UltraListViewStyle.Details:
                    case UltraListViewStyle.Tiles:
                        string val = this.column.NullText;
                        string valCtrl = string.Empty;
                        UltraListView ctrl = this.Control;
                        if (ctrl != null)
                        {
                            // The control-level text comes from whichever of the two view settings
                            // matches the current view.
                            if (this.View == UltraListViewStyle.Details)
                                valCtrl = ctrl.ViewSettingsDetails.NullText;
                            else
                                valCtrl = ctrl.ViewSettingsTiles.NullText;
                        }

                        if (val.Length > 0)
                            return val;
                        else if (valCtrl.Length > 0)
                            return valCtrl;
                        else
                            return string.Empty;
                    default:
                        return string.Empty;
                }
            }
        }

        /// <summary>
        /// Same layering as AllowMoving, using the control's ColumnsShowSortIndicators.
        /// IdealHeaderWidth reads this to decide whether to reserve room for the indicator.
        /// </summary>
        internal bool ShowSortIndicators
        {
            get
            {
                if (this.View != UltraListViewStyle.Details)
                    return false;

                UltraListView ctrl = this.column.Control;
                DefaultableBoolean val = this.column.ShowSortIndicators;
                bool valCtrl = ctrl != null ? ctrl.ViewSettingsDetails.ColumnsShowSortIndicators : UltraListViewDetailsSettings.defaultColumnsShowSortIndicators;

                switch (val)
                {
                    case DefaultableBoolean.True:
                        return true;
                    case DefaultableBoolean.Default:
                        return valCtrl;
                }
                return false;
            }
        }

        /// <summary>
        /// The main column and any other column that is not a sub-item column always give Hide. For
        /// a sub-item column the order is: the column's value unless Default, then the control's
        /// Details setting unless Default, then ColumnUltimateDefaults.SubItemTipStyle.
        /// </summary>
        internal SubItemTipStyle SubItemTipStyle
        {
            get
            {
                UltraListViewSubItemColumn subColumn = this.column as UltraListViewSubItemColumn;

                if (subColumn == null)
                    return SubItemTipStyle.Hide;

                SubItemTipStyle val = subColumn.SubItemTipStyle;
                if (val != SubItemTipStyle.Default)
                    return val;

                // Without a control, the control level is treated as Default.
                SubItemTipStyle valCtrl = subColumn.Control != null ? subColumn.Control.ViewSettingsDetails.SubItemTipStyle : SubItemTipStyle.Default;
                if (valCtrl == SubItemTipStyle.Default)
                    return ColumnUltimateDefaults.SubItemTipStyle;

                return valCtrl;
            }
        }

        /// <summary>
        /// The main column is always visible. A sub-item column uses VisibleInDetailsView or
        /// VisibleInTilesView, with the control's per-view default standing in for Default. Views
        /// other than Details and Tiles report every column as visible.
        /// </summary>
        public bool Visible
        {
            get
            {
                if (this.IsMainColumn)
                    return true;

                UltraListViewSubItemColumn subColumn = this.column as UltraListViewSubItemColumn;
                UltraListViewStyle view = this.View;

                DefaultableBoolean val = DefaultableBoolean.Default;
                // Both handled views overwrite this initial false before it is read; the other
                // views return early.
                bool valCtrl = false;
                UltraListView ctrl = this.Control;

                switch (view)
                {
                    case UltraListViewStyle.Details:
                        val = subColumn.VisibleInDetailsView;
                        valCtrl = ctrl != null ? ctrl.ViewSettingsDetails.SubItemColumnsVisibleByDefault : UltraListViewDetailsSettings.defaultSubItemColumnsVisibleByDefault;
                        break;

                    case UltraListViewStyle.Tiles:
                        val = subColumn.VisibleInTilesView;
                        valCtrl = ctrl != null ? ctrl.ViewSettingsTiles.SubItemsVisibleByDefault : UltraListViewTilesSettings.defaultSubItemsVisibleByDefault;
                        break;

                    default:
                        return true;
                }

                switch (val)
                {
                    case DefaultableBoolean.True:
                        return true;
                    case DefaultableBoolean.Default:
                        return valCtrl;
                }

                return false;
            }
        }

        /// <summary>
        /// Gives -1 outside Details and Tiles, and -1 for the main column in Tiles; see
        /// GetVisiblePosition.
        /// </summary>
        public int VisiblePosition
        {
            get { return this.GetVisiblePosition(this.View); }
        }

        /// <summary>
        /// The header caption is the column's Text if non-empty, else its Key, else an empty
        /// string. Example: Text empty and Key "Size" gives "Size".
        /// </summary>
        internal string Text
        {
            get
            {
                string text = this.column.Text;

                if (text.Length > 0)
                    return text;

                string key = this.column.Key;

                if (key == null)
                    return string.Empty;

                return key;
            }
        }

        /// <summary>
        /// In List view, with a control present, every column reports the control's shared
        /// ColumnWidthList. A detached column in List view falls through to its stored width.
        /// </summary>
        internal int Width
        {
            get
            {
                if (this.View == UltraListViewStyle.List)
                {
                    UltraListView ctrl = this.column.Control;

                    if (ctrl != null)
                        return ctrl.ItemSettingsResolved.ColumnWidthList;
                }

                int width = this.column.Width;

                // A non-positive width falls back to 200 for the main column or 100 for a sub-item
                // column. The result is then clamped to the minimum column width, so a sub-item
                // with Width 0 gives the larger of 100 and that minimum.
                if (width <= 0)
                    width = this.IsMainColumn ? 200 : defaultHeaderWidth;
                return Math.Max(width, ControlMetrics.minimumColumnWidth);
            }
        }

        /// <summary>
        /// No column shows in tooltips without a control. For a sub-item column: True shows it,
        /// Default defers to the control's ItemSettings.SubItemsVisibleInToolTipByDefault, and any
        /// other value hides it.
        /// </summary>
        internal bool VisibleInToolTip
        {
            get
            {
                UltraListView ctrl = this.column.Control;
                if (ctrl == null)
                    return false;

                UltraListViewSubItemColumn subColumn = this.column as UltraListViewSubItemColumn;

                if (subColumn == null)
                    return true; // Always true for main column.

                switch (subColumn.VisibleInToolTip)
                {
                    case DefaultableBoolean.True:
                        return true;
                    case DefaultableBoolean.Default:
                        return ctrl.ItemSettings.SubItemsVisibleInToolTipByDefault;
                }
                return false;
            }
        }

        /// <summary>
        /// Gives None whenever sizing is not allowed. Otherwise it takes the column's mode unless
        /// Default, then the control's Details mode unless Default, and finally None.
        /// </summary>
        internal ColumnAutoSizeMode AutoSizeMode
        {
            get
            {
                if (!this.AllowSizing)
                    return ColumnAutoSizeMode.None;

                ColumnAutoSizeMode val = this.column.AutoSizeMode;

                if (val != ColumnAutoSizeMode.Default)
                    return val;

                UltraListView ctrl = this.Control;
                ColumnAutoSizeMode valCtrl = ctrl != null ? (ColumnAutoSizeMode)ctrl.ViewSettingsDetails.ColumnAutoSizeMode :
                    ColumnAutoSizeMode.Default;

                if (valCtrl != ColumnAutoSizeMode.Default)
                    return valCtrl;

                return ColumnAutoSizeMode.None;
            }
        }

        /// <summary>
        /// Width that fits the header content: measured text, text padding on both sides, the image
        /// with its padding, the sort indicator with its padding, and the left and right borders.
        /// Gives 0 without a control. Example: text 60 wide, padding width 4, no image, no
        /// indicator, borders 1 and 1 gives 60 + 8 + 0 + 0 + 2 = 70.
        /// </summary>
        internal int IdealHeaderWidth
        {
            get
            {
                UltraListView ctrl = this.Control;

                if (ctrl == null)
                    return 0;

                UltraListViewDetailsSettings settings = ctrl.ViewSettingsDetails;

                // Get the column name width
                Infragistics.Win.AppearanceData appData = new Infragistics.Win.AppearanceData();
                Infragistics.Win.AppearancePropFlags requestedProps = (Infragistics.Win.AppearancePropFlags)65012040L;

                // Resolves through the column and then the control, including ultimate defaults,
                // so appData holds what MeasureString and GetImage read below.
                this.ResolveColumnHeaderAppearance(ref appData, ref requestedProps);

                string text = this.Text;
                Size sizeText = ctrl.Metrics.MeasureString(text, ref appData);

                // Add the text padding
                Size textPadding = ControlMetrics.columnHeaderTextPadding;
                // Padding is counted once for each side of the text.
                sizeText.Width += textPadding.Width * 2;

                // Get image width
                int imageWidth = (appData.GetImage(settings.ColumnHeaderImageList) != null) &&
                    (appData.ImageHAlign == Infragistics.Win.HAlign.Left || appData.ImageHAlign == Infragistics.Win.HAlign.Right) ?
                    settings.ColumnHeaderImageSize.Width + ControlMetrics.columnHeaderImagePadding.Width * 2 : 0;

                // Get sorting indicator width
                int indWidth = this.column.Sorting != Sorting.None && this.ShowSortIndicators ?
                    ControlMetrics.sortIndicatorSize.Width + ControlMetrics.sortIndicatorPadding.Width * 2 : 0;

                // Get width for borders
                UIElementBorderWidths borderWidths = DrawUtility.CalculateBorderWidths(settings.ColumnHeaderBorderStyleResolved);
                int borders = borderWidths.Left + borderWidths.Right;

                return sizeText.Width + imageWidth + indWidth + borders;
            }
        }
        #endregion // Properties

        #region Methods

        #region Exposed

        /// <summary>
        /// Convenience overload that also resolves ultimate defaults.
        /// </summary>
        internal void ResolveColumnHeaderAppearance(ref AppearanceData appearance, ref AppearancePropFlags requestedProps)
        {
            this.ResolveColumnHeaderAppearance(ref appearance, ref requestedProps, true);
        }

        /// <summary>
        /// ForceColumnHeaderAppearance is stripped before the column's own header appearance is
        /// merged, then put back so the control-level resolution still receives it. The column's
        /// appearance is merged before the control's resolution runs.
        /// </summary>
        internal void ResolveColumnHeaderAppearance(ref AppearanceData appearance, ref AppearancePropFlags requestedProps, bool resolveUltimateDefaults)
        {
            bool forceColumnHeaderAppearance = (requestedProps & AppearancePropFlags.ForceColumnHeaderAppearance) == AppearancePropFlags.ForceColumnHeaderAppearance;
            requestedProps &= ~AppearancePropFlags.ForceColumnHeaderAppearance;

            UltraListViewColumnBase column = this.column;

            if (column != null)
            {
                // The merge happens only when the column reports that it has a header appearance.
                if (column.HasHeaderAppearance)
                    column.HeaderAppearance.MergeData(ref appearance, ref requestedProps);
            }

            if (forceColumnHeaderAppearance)
            {
                requestedProps |= AppearancePropFlags.ForceColumnHeaderAppearance;
            }

            UltraListView control = column.Control;
            if (control != null)
            {
                control.ResolveColumnHeaderAppearance(ref appearance, ref requestedProps, resolveUltimateDefaults);
            }
        }
        #endregion //Exposed

        #region Private / Internal / Helper

        /// <summary>
        /// Tiles view keeps positions only for sub-item columns. The main column in Tiles, and
        /// every column in any other view, give -1.
        /// </summary>
        internal int GetVisiblePosition(UltraListViewStyle view)
        {
            switch (view)
            {
                case UltraListViewStyle.Details:
                    return this.column.VisiblePositionInDetailsView;
                case UltraListViewStyle.Tiles:
                    UltraListViewSubItemColumn subColumn = this.column as UltraListViewSubItemColumn;
                    if (subColumn == null)
                        return -1; //Invalid
                    return subColumn.VisiblePositionInTilesView;
                default:
                    return -1; //Invalid
            }
        }

        /// <summary>
        /// Merges nothing for the control's main column, for a column that is not a sub-item
        /// column, or when the sub-item appearance has none of the requested properties set.
        /// </summary>
        internal void ResolveSubItemAppearance(ref AppearanceData appData, ref AppearancePropFlags requestedProps)
        {
            // If we're the main column, then don't resolve..
            //
            UltraListView ctrl = this.Control;
            if (ctrl != null && ctrl.MainColumn == this.column)
                return;

            UltraListViewSubItemColumn subColumn = this.column as UltraListViewSubItemColumn;
            if (subColumn != null && subColumn.HasSubItemAppearance && subColumn.SubItemAppearance.HavePropertiesBeenSet(requestedProps))
            {
                subColumn.SubItemAppearance.MergeData(ref appData, ref requestedProps);
            }
        }

        #endregion

        #endregion //Methods
    }
    #endregion
}
