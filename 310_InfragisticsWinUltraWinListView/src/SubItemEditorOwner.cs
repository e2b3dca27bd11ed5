/*
 * Connects a list view sub-item column to the embeddable editor framework. The editor asks this
 * owner for values, formats, appearance and behaviour, passing an UltraListViewItem as the owner
 * context. Values come from the item's sub-item for this column, and the editor and null text come
 * from the column's ColumnSettingsResolved. Format, provider and value list prefer the column's
 * own values over what the base class supplies. Several overrides return fixed answers:
 * single-line unwrapped text, no border, no mapped keys, and no edit mode entry on click.
 */
namespace Infragistics.Win.UltraWinListView
{
    #region SubItemEditorOwner
    /// <summary>
    /// One owner serves a whole column; the owner context passed to each call selects the item.
    /// </summary>
    internal class SubItemEditorOwner : EmbeddableEditorOwnerBase
    {
        #region Member Variables
        private UltraListViewSubItemColumn column;
        #endregion Member Variables
        #region Constructor
        internal SubItemEditorOwner(UltraListViewSubItemColumn column)
        {
            this.column = column;
        }
        #endregion Constructor
        #region Methods
        #region Public Methods
        #region GetEditorElement
        /// <summary>
        /// Searches the item's UI element for the embeddable element belonging to this column.
        /// Returns null when the context is not an item or the item has no UI element.
        /// </summary>
        public override EmbeddableUIElementBase GetEditorElement(object ownerContext)
        {
            UltraListViewItem item = ownerContext as UltraListViewItem;
            UltraListViewItemUIElement itemElem = item != null ? item.UIElement : null;

            if (itemElem == null)
                return null;

            return itemElem.GetDescendant(typeof(EmbeddableUIElementBase), this.column) as EmbeddableUIElementBase;
        }
        #endregion GetEditorElement
        #region GetEditor
        /// <summary>
        /// The owner context is ignored, so every item in the column gets the same resolved editor.
        /// </summary>
        public override EmbeddableEditorBase GetEditor(object ownerContext)
        {
            return this.column.SettingsResolved.Editor;
        }
        #endregion GetEditor
        #region DesignMode
        public override bool DesignMode
        {
            get { return this.column.Control.IsDesignMode; }
        }
        #endregion DesignMode

        #region GetValue
        /// <summary>
        /// Returns null when the item has no sub-item for this column, rather than reading a
        /// missing entry.
        /// </summary>
        public override object GetValue(object ownerContext)
        {
            UltraListViewItem item = ownerContext as UltraListViewItem;

            if (!item.SubItems.HasSubItem(this.column))
                return null;

            return item.SubItems[this.column].Value;
        }
        #endregion GetValue
        #region GetDataType
        /// <summary>
        /// The type comes from the column, so it is the same for every item.
        /// </summary>
        public override System.Type GetDataType(object ownerContext)
        {
            return this.column.DataType;
        }
        #endregion GetDataType
        #region GetFormatInfo
        /// <summary>
        /// Format and provider are chosen separately: the column's Format if non-empty, else the
        /// base format; the column's provider if non-null, else the base provider. Example: column
        /// Format "C" with no provider gives "C" with the base provider.
        /// </summary>
        public override void GetFormatInfo(object ownerContext, out string format, out System.IFormatProvider provider)
        {
            string colFormat = this.column.Format;
            System.IFormatProvider colFormatProvider = this.column.FormatProvider;
            string ctrlFormat = string.Empty;
            System.IFormatProvider ctrlFormatProvider = null;
            base.GetFormatInfo(ownerContext, out ctrlFormat, out ctrlFormatProvider);

            format = colFormat != null && colFormat.Length > 0 ? colFormat : ctrlFormat;
            provider = colFormatProvider != null ? colFormatProvider : ctrlFormatProvider;
            
        }
        #endregion GetFormatInfo
        #region GetImageList
        /// <summary>
        /// Images come from the control's ViewSettings.ImageList; there is no list without a
        /// control.
        /// </summary>
        public override System.Windows.Forms.ImageList GetImageList(object ownerContext)
        {
            UltraListView ctrl = this.column.Control;

            if (ctrl == null)
                return null;

            return ctrl.ViewSettings.ImageList;
        }
        #endregion GetImageList
        #region GetImageTransparentColor
        /// <summary>
        /// Without a control, Color.Transparent is used.
        /// </summary>
        public override System.Drawing.Color GetImageTransparentColor(object ownerContext)
        {
            UltraListView ctrl = this.column.Control;

            if (ctrl == null)
                return System.Drawing.Color.Transparent;

            return ctrl.ImageTransparentColorResolved;
        }
        #endregion GetImageTransparentColor
        #region GetNullText
        /// <summary>
        /// Always reports that null text is supplied; the text comes from NullText in
        /// ColumnSettingsResolved and is empty outside Details and Tiles views.
        /// </summary>
        public override bool GetNullText(object ownerContext, out string nullText)
        {
            nullText = this.column.SettingsResolved.NullText;
            return true;
        }
        
        #endregion GetNullText
        #region GetValueList
        /// <summary>
        /// The column's value list wins; the base class is asked only when the column has none.
        /// </summary>
        public override IValueList GetValueList(object ownerContext)
        {
            IValueList list = this.column.ValueList;

            if (list != null)
                return list;

            return base.GetValueList(ownerContext);            
        }
        #endregion GetValueList
        #region IsEnabled
        /// <summary>
        /// Counts as enabled when there is no control; otherwise the control's resolved item
        /// settings decide for this item.
        /// </summary>
        public override bool IsEnabled(object ownerContext)
        {
            UltraListViewItem item = ownerContext as UltraListViewItem;

            UltraListView ctrl = this.column.Control;

            if (ctrl == null)
                return true;

            return ctrl.ItemSettingsResolved.IsEnabled(item);
        }
        #endregion IsEnabled
        #region IsMultiLine
        public override bool IsMultiLine(object ownerContext)
        {
            return false;
        }
        #endregion IsMultiLine
        #region WrapText
        public override bool WrapText(object ownerContext)
        {
            return false;
        }
        #endregion WrapText
        #region ResolveAppearance
        /// <summary>
        /// Only the Default and Text areas are resolved here. Other areas, and a column without a
        /// control, return false with nothing merged.
        /// </summary>
        public override bool ResolveAppearance(object ownerContext, ref AppearanceData appearance, ref AppearancePropFlags requestedProps, EmbeddableEditorArea area, bool hotTracking, string customArea)
        {
            if (area == EmbeddableEditorArea.Default ||
                area == EmbeddableEditorArea.Text)
            {
                UltraListViewItem item = ownerContext as UltraListViewItem; 

                UltraListView ctrl = this.column.Control;

                if (ctrl == null)
                    return false;

                // The state is computed once and used both for the full-row check and for the
                // appearance resolution.
                ItemStates states = item.GetItemState(true);

                // With full-row selection and an item state other than None, the back colour is
                // made transparent before the sub-item appearance is resolved.
                if (ctrl.ItemSettingsResolved.FullRowSelect && states != ItemStates.None)
                {
                    UltraListViewItemAppearanceManager.MakeBackColorTransparent(ref appearance, ref requestedProps);
                }

                // Resolution goes through the control's item appearance manager, marked as coming
                // from an embeddable editor.
                ctrl.ItemSettingsResolved.AppearanceManager.ResolveSubItemAppearance(item, this.column, ref appearance, ref requestedProps, states, ItemAppearanceResolutionContext.EmbeddableEditor);
               
                return true;
            }

            return false;
        }
        #endregion ResolveAppearance
        #region GetControl
        public override System.Windows.Forms.Control GetControl(object ownerContext)
        {
            return this.column.Control;
        }
        #endregion GetControl
        #region EnterEditModeOnClick
        public override bool EnterEditModeOnClick(object ownerContext)
        {
            return false;
        }
        #endregion EnterEditModeOnClick
        #region OnEditorBeforeEnterEditMode
        protected override bool OnEditorBeforeEnterEditMode(EmbeddableEditorBase editor, EmbeddableUIElementBase element)
        {
            return false;
        }
        #endregion OnEditorBeforeEnterEditMode
        #region OnEditorMouseDown
        /// <summary>
        /// A click on the main part of the editor activates the item, and the message is eaten only
        /// if activation succeeds. Clicks on other parts are not eaten, and the parent element is
        /// notified in every case.
        /// </summary>
        public override void OnEditorMouseDown(EmbeddableUIElementBase embeddableElem, EmbeddableMouseDownEventArgs e)
        {            
            if (e.ElementType == EmbeddableClickEventArgs.EmbeddableElementType.Main)
            {
                if ((embeddableElem.OwnerContext as UltraListViewItem).Activate())
                    e.EatMessage = true;
                else
                    e.EatMessage = false;               

            }
            else
                e.EatMessage = false;

            e.NotifyParentElement = true;            
        }
        #endregion OnEditorMouseDown
        #region GetBorderStyle
        /// <summary>
        /// The sub-item editor never draws a border, and the true result reports that this style is
        /// supplied.
        /// </summary>
        public override bool GetBorderStyle(object ownerContext, out Infragistics.Win.UIElementBorderStyle borderStyle)
        {
            borderStyle = Infragistics.Win.UIElementBorderStyle.None;
            return true;
        }
        #endregion GetBorderStyle
        #region IsKeyMapped
        public override bool IsKeyMapped(System.Windows.Forms.Keys keyDataArg, EmbeddableUIElementBase element)
        {
            return false;
        }
        #endregion IsKeyMapped
        #region GetMaskInfo
        /// <summary>
        /// Uses the base class's mask info when it reports one. Otherwise it returns a null mask
        /// with IncludeLiterals display mode and Raw data and clip modes, still reporting true.
        /// </summary>
        public override bool GetMaskInfo(object ownerContext, out string mask, out Infragistics.Win.UltraWinMaskedEdit.MaskMode dataMode, out Infragistics.Win.UltraWinMaskedEdit.MaskMode displayMode, out Infragistics.Win.UltraWinMaskedEdit.MaskMode clipMode)
        {
            string maskOut = null;
            Infragistics.Win.UltraWinMaskedEdit.MaskMode dataOut = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw;
            Infragistics.Win.UltraWinMaskedEdit.MaskMode displayOut = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw;
            Infragistics.Win.UltraWinMaskedEdit.MaskMode clipOut = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw;

            if (base.GetMaskInfo(ownerContext, out maskOut, out dataOut, out displayOut, out clipOut))
            {
                mask = maskOut;
                displayMode = displayOut;
                dataMode = dataOut;
                clipMode = clipOut;
                return true;
            }

            mask = null;
            displayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals;
            dataMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw;
            clipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw;

            return true;
        }
        #endregion GetMaskInfo
        #region UseDefaultEditorCursor
        public override bool UseDefaultEditorCursor(object ownerContext)
        {
            return false;
        }
        #endregion UseDefaultEditorCursor
        #region GetScrollBarLook
        /// <summary>
        /// No scroll bar look is supplied without a control.
        /// </summary>
        public override Infragistics.Win.UltraWinScrollBar.ScrollBarLook GetScrollBarLook(object ownerContext)
        {
            UltraListView view = this.column.Control;

            if (view == null)
                return null;

            return view.ScrollBarLook;
        }
        #endregion GetScrollBarLook
        #endregion Public Methods
        #endregion Methods
        #region Properties
        #region Column
        internal UltraListViewSubItemColumn Column
        {
            get
            {
                return this.column;
            }
        }			
        #endregion Column
        #endregion Properties
    }					
    #endregion SubItemEditorOwner
}
