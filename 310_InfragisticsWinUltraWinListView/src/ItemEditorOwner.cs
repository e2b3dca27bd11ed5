/*
 * ItemSettingsResolved turns the list view's item settings, current view, view settings and
 * application styling into the values actually used for layout, selection, hot tracking and
 * editing. When a setting is unset it falls back to ItemUltimateDefaults or ItemMetrics.
 * ItemEditorOwner connects one UltraListViewItemSettings to the embeddable editor framework; each
 * callback gets the item as its owner context and answers from the main column, the control or the
 * resolved settings. A left click on an editable item's text activates the item and calls
 * BeginEdit, and OnEditorBeforeEnterEditMode checks CanEditItem again before it hooks the editor
 * events. The only state kept is a lazily created appearance manager and a cached border style
 * that lasts until ResetCachedBorderStyle is called.
 */
using System;
using System.Windows.Forms;
using System.Drawing;

using Infragistics.Win.UltraWinScrollBar;

namespace Infragistics.Win.UltraWinListView
{
    #region ItemSettingsResolved
    internal class ItemSettingsResolved
    {
        #region Private Vars
        /// <summary>
        /// All values are read on demand from this control, so most results follow changes to
        /// settings or view without any reset; the border style is the exception.
        /// </summary>
        private UltraListView		listView;
        private UltraListViewItemAppearanceManager appearanceManager = null;

        /// <summary>
        /// Null means not yet resolved. Once set, it keeps the value until ResetCachedBorderStyle
        /// clears it.
        /// </summary>
        private UIElementBorderStyle? cachedItemBorderStyle;

        #endregion Private Vars

        #region Constructor
        internal ItemSettingsResolved(UltraListView listView)
        {
            this.listView = listView;
        }
        #endregion Constructor	

        #region Properties
        public ItemAlignment Alignment
        {
            get
            {
                // Whenever groups are shown the alignment is LeftToRight, whatever the iconic view
                // settings say. Views without iconic settings (Details, List) report TopToBottom.
                if (this.listView.ShowGroupsResolved == true)
                    return ItemAlignment.LeftToRight;

                UltraListViewIconicViewSettingsBase viewSettings = this.listView.ViewSettings as UltraListViewIconicViewSettingsBase;

                if (null == viewSettings)
                    return ItemAlignment.TopToBottom;

                return viewSettings.Alignment;
            }
        }

        private UltraListView Control
        {
            get
            {
                return this.listView;
            }
        }

        #region DefaultImage
        public Image DefaultImage
        {
            get
            {
                // The ItemSettings image is passed as the default value to the styling lookup. A
                // styled value wins only if it is really an Image. Otherwise the ItemSettings
                // image is used, and if that is null too, the control's own DefaultImage.
                Image image = this.listView.ItemSettings.DefaultImage;
                Object imageStyle = (this.Control.ComponentRole as UltraListViewRole).GetPropertyValue(UltraListViewApplicationStylingCustomProperty.DefaultImage, image);

                if (imageStyle is Image)
                    return imageStyle as Image;

                return (image != null) ? image : this.Control.DefaultImage;
            }
        }
        #endregion //DefaultImage

        public EmbeddableEditorBase Editor
        {
            get
            {
                // Items have no editor of their own: every item shares the resolved editor of the
                // main column.
                return this.listView.MainColumn.SettingsResolved.Editor;
            }
        }

        /// <summary>
        /// Returns whether the whole item is shown as selected. A single-column List view always
        /// selects the full row; the Details view uses its own FullRowSelect setting; all other
        /// views do not.
        /// </summary>
        public bool FullRowSelect
        {
            get
            {
                if (this.listView.View == UltraListViewStyle.List && !this.listView.ViewSettingsList.MultiColumn)
                    return true;

                if ( this.listView.View != UltraListViewStyle.Details)
                    return false;

                return this.listView.ViewSettingsDetails.FullRowSelect;
            }
        }

        #region ImageSize
        public Size ImageSize
        {
            get
            {
                    // Use the ImageSize from the ViewSettings instead of 
                    // ItemMetrics.defaultImageSize, if it is set.
                    Size settingsImageSize = this.listView.ViewSettings.ImageSize;

                    // A negative component means "unset" in every view. Iconic views also treat
                    // zero as unset, but other views keep zero, so the image can be hidden there.
                    // Example with default (16,16) and settings (0,-1): a non-iconic view yields
                    // (0,16), an iconic view yields (16,16).
                    Size defImgSize = this.listView.ItemMetrics.DefaultImageSize;
                    int width = settingsImageSize.Width;
                    int height = settingsImageSize.Height;

                    // For iconic views a zero size also falls back to the default size.
                    if( this.listView.IsViewIconic )
                    {
                        width  = width  > 0 ? width  : defImgSize.Width;
                        height = height > 0 ? height : defImgSize.Height;
                    }
                    else
                    {
                        width = width >= 0 ? width : defImgSize.Width;
                        height = height >= 0 ? height : defImgSize.Height;
                    }

                    return new Size(width, height);
                }
        }
        #endregion //ImageSize


        #region IsMultiColumnList
        public bool IsMultiColumnList
        {
            get
            {
                // Used by GetItemSize to choose the column width instead of the container width.
                return (this.View == UltraListViewStyle.List && this.listView.ViewSettingsList.MultiColumn);
            }
        }
        #endregion //IsMultiColumnList

        #region ImagePadding
        public Size ImagePadding
        {
            get
            {
                UltraListViewStyle view = this.View;

                if (view == UltraListViewStyle.Thumbnails)
                {
                    // Thumbnails pad by half the resolved image size, using integer division. For
                    // example, (97,64) gives (48,32). Every other view gets no padding.
                    Size imageSize = this.ImageSize;

                    imageSize.Width /= 2;
                    imageSize.Height /= 2;

                    return imageSize;
                }

                return Size.Empty;
            }
        }
        #endregion //ImagePadding	

        #region SelectionType
        public SelectionType SelectionType
        {
            get
            {
                SelectionType val = this.listView.ItemSettings.SelectionType;

                // An explicit SelectionType is returned unchanged. Default resolves to the
                // ultimate default, Extended, which IsLassoSelectSupported requires.
                if (val == SelectionType.Default)
                    return ItemUltimateDefaults.SelectionType;

                return val;
            }
        }
        #endregion //SelectionType

        #region Spacing
        public Size Spacing
        {
            get
            {
                UltraListViewStyle view = this.View;

                switch (view)
                {
                    case UltraListViewStyle.Icons:
                    case UltraListViewStyle.Tiles:
                    case UltraListViewStyle.Thumbnails:
                    {
                        // The cast is only reached for the three iconic views, whose settings
                        // derive from the iconic base. Each zero component falls back to
                        // ItemMetrics.DefaultSpacing on its own, so (0,10) with default (6,4)
                        // becomes (6,10). All other views report no spacing.
                        Size spacing = ((UltraListViewIconicViewSettingsBase)this.listView.ViewSettings).Spacing;
                        Size defaultSpacing = this.listView.ItemMetrics.DefaultSpacing;

                        if (spacing.Width == 0)
                            spacing.Width = defaultSpacing.Width;

                        if (spacing.Height == 0)
                            spacing.Height = defaultSpacing.Height;
                       
                        return spacing;
                    }
                }

                return Size.Empty;
            }
        }
        #endregion //Spacing

        #region ColumnWidthList
        public int ColumnWidthList
        {
            get
            {
                if (this.View != UltraListViewStyle.List)
                 return 0;

                // A positive ColumnWidth is used as is. Zero gives a fixed 200, and a negative
                // value asks ItemMetrics for an automatically computed width. Views other than
                // List get 0.
                int colWidth = this.listView.ViewSettingsList.ColumnWidth;

                if (0 >= colWidth)
                {
                    if (0 <= colWidth)
						return 200;
					else
                    return this.listView.ItemMetrics.AutoColumnWidthList;
				}

                return colWidth;
            }
        }
        #endregion //ColumnWidthList

        #region MaxLines
        public int MaxLines
        {
            get
            {
                UltraListViewStyle view = this.View;

                // Details and List are limited to the ultimate default of one line. In iconic
                // views, the settings' own default marker also resolves to that single line, so
                // only an explicitly changed MaxLines takes effect.
                if (view == UltraListViewStyle.Details || view == UltraListViewStyle.List)
                    return ItemUltimateDefaults.MaxLines;

                UltraListViewIconicViewSettingsBase viewSettings = this.listView.ViewSettings as UltraListViewIconicViewSettingsBase;

                if (viewSettings == null || viewSettings.MaxLines == UltraListViewIconicViewSettingsBase.defaultMaxLines)
                    return ItemUltimateDefaults.MaxLines;

                return viewSettings.MaxLines;
            }
        }
        #endregion // MaxLines

        #region HideSelection
        public bool HideSelection
        {
            get
            {
                // The selection is hidden only when the setting is on and focus is on neither the
                // control nor any child of it.
                return this.listView.ItemSettings.HideSelection && ! this.listView.ContainsFocus;
            }
        }
        #endregion // HideSelection	

        #region TextAreaAlignment
        public TextAreaAlignment TextAreaAlignment
        {
            get
            {
                UltraListViewIconicViewSettingsBase viewSettings = this.listView.ViewSettings as UltraListViewIconicViewSettingsBase;

                // An explicit iconic TextAreaAlignment wins. Otherwise Tiles put text to the right
                // of the image, Details and List keep Default, and any other view puts text below
                // the image.
                if (viewSettings != null && viewSettings.TextAreaAlignment != TextAreaAlignment.Default)
                    return viewSettings.TextAreaAlignment;

                switch (this.listView.View)
                {
                    case UltraListViewStyle.Details:
                    case UltraListViewStyle.List:
                        return TextAreaAlignment.Default;

                    case UltraListViewStyle.Tiles:
                        return TextAreaAlignment.Right;

                    default:
                        return TextAreaAlignment.Bottom;
                }
            }
        }
        #endregion //TextAreaAlignment

        #region View
        private UltraListViewStyle View
        {
            get 
            {
                // A null control falls back to the control class's default view instead of
                // failing.
                if (this.Control == null)
                    return UltraListView.defaultView;
				
                return this.Control.View;
            }
        }
        #endregion // View
		
		#region ItemSize
		public Size ItemSize
		{
			get
			{
				return this.GetItemSize(false);
			}
		}
		#endregion //ItemSize
		
		#region GetItemSize
  		public Size GetItemSize(bool minusSpacing)
		{
			// Iconic views size each cell from the iconic settings and metrics. Every other view
			// uses the list item height with a width chosen below.
			if (this.listView.IsViewIconic)
				return this.GetItemSizeIconic(minusSpacing);
				            
			// Width: multi-column List uses the resolved column width, and all other non-iconic
			// views span the full item container width.
			int itemHeight = this.listView.ItemMetrics.ItemHeightList;

			// For multi column list control, instead of the ItemContainerSize width,
			// the preferred short column width is used.
			if (this.IsMultiColumnList)
				return new Size(this.listView.ItemSettingsResolved.ColumnWidthList, itemHeight);

			return new Size(this.listView.Metrics.ItemContainerSize.Width, itemHeight);
		}
		#endregion //GetItemSize
		
		#region AppearanceManager
		public UltraListViewItemAppearanceManager AppearanceManager
		{
			get
			{
				// Created on first use and then reused for the life of this object.
				if ( this.appearanceManager == null )
					this.appearanceManager = new UltraListViewItemAppearanceManager(this.listView);
				return this.appearanceManager;
			}
		}
		#endregion //AppearanceManager	

        #region ImageList
        public ImageList ImageList
        {
            get
            {
                return this.listView.ViewSettings.ImageList;
            }
        }
        #endregion //ImageList

		
		#region BorderStyle
		/// <summary>
		/// "Item" border style resolved from the current style - Note that this will never return UIElementBorderStyle.Default;
		/// </summary>
		public UIElementBorderStyle BorderStyle
		{
			get
			{
                // Only List and Details views can have an item border. Other views return None at
                // once, without touching or filling the cache.
                if (this.listView == null
                    || (this.listView.View != UltraListViewStyle.List && this.listView.View != UltraListViewStyle.Details))
                    return UIElementBorderStyle.None;

				if (this.cachedItemBorderStyle != null)
					return this.cachedItemBorderStyle.Value;

			    UltraListViewRole role = this.listView.ComponentRole as UltraListViewRole;
                // Styling is consulted only when the role's resolution order applies a style
                // before or after the control settings. Only a non-Default border style from the
                // ListViewItem role is cached.
                AppStyling.ResolutionOrderInfo? resolutionInfo = role == null ? null : (AppStyling.ResolutionOrderInfo?)role.GetResolutionOrderInfo();

                if (resolutionInfo != null && (resolutionInfo.Value.UseStyleBefore || resolutionInfo.Value.UseStyleAfter))
                {
                    // Get the border style from the ListViewItem style.
                    //
                    AppStyling.UIRole uiRole = role.GetRole(UltraListViewRoleInfo.ToInteger(UltraListViewApplicationStylingRole.ListViewItem));

                    if (uiRole != null && uiRole.BorderStyle != UIElementBorderStyle.Default)
                        this.cachedItemBorderStyle = uiRole.BorderStyle;
                }

                // None is cached too, so a later styling change only takes effect after
                // ResetCachedBorderStyle.
                if (this.cachedItemBorderStyle == null)
					this.cachedItemBorderStyle = UIElementBorderStyle.None; // default is no border

                return this.cachedItemBorderStyle.Value;
            }
        }
        #endregion // BorderStyle

        #region ResetCachedBorderStyle

        internal void ResetCachedBorderStyle()
        {
            // Clearing the cache makes the next BorderStyle read resolve it again from application
            // styling.
            this.cachedItemBorderStyle = null;
        }
        #endregion // ResetCachedBorderStyle

        #region CanEditItem
        public bool CanEditItem(UltraListViewItem item, bool observeAllowEdit)
        {
            // Checks run in order: the main column's editor must handle the column's data type,
            // the item must be enabled, and only then is AllowEdit looked at. When
            // observeAllowEdit is false, AllowEdit is treated as True. OnEditorMouseDown passes
            // true and OnEditorBeforeEnterEditMode passes false. A Default setting falls back to
            // the ultimate default, false.
            if (false == this.Editor.CanEditType(this.listView.MainColumn.DataType))
                return false;

            if (this.IsEnabled(item) == false)
                return false;

            DefaultableBoolean allowEdit = observeAllowEdit ? this.listView.ItemSettings.AllowEdit : DefaultableBoolean.True;
		
            switch (allowEdit) 
            {
                case DefaultableBoolean.True: return true;
                case DefaultableBoolean.False: return false;
                default: return ItemUltimateDefaults.AllowEdit;
            }
        }
        #endregion // CanEditItem	
        
        #region GetItemSizeIconic

        public Size GetItemSizeIconic( bool minusSpacing )
        {
            // Returns Size.Empty for non-iconic views.
            UltraListViewIconicViewSettingsBase viewSettings = this.listView.ViewSettings as UltraListViewIconicViewSettingsBase;

            // Since everything in here is spacing and borders, it will end up at 0 if the viewstyle is not one of the Iconic ones
            if (null == viewSettings)
                return Size.Empty;

            Size size = viewSettings.ItemSize;

            // An explicit positive ItemSize is grown by the spacing on both sides. A non-positive
            // component takes the metrics default instead. If minusSpacing is set, twice the
            // spacing is subtracted again, and the result is never below 1. Example: ItemSize
            // (100,0), spacing (4,6), default row height 80, minusSpacing true: width 100+8=108,
            // then 100; height 80, then 80-12=68.
            if (size.Width > 0)
                size.Width += this.Spacing.Width * 2;
            if (size.Height > 0)
                size.Height += this.Spacing.Height * 2;

            int width = size.Width > 0 ? size.Width : this.listView.ItemMetrics.GetDefaultIconicColumnWidth( true );
            int heigth = size.Height > 0 ? size.Height : this.listView.ItemMetrics.GetDefaultIconicRowHeight( true );

            
            Size tmpSize = minusSpacing ? this.Spacing : Size.Empty;

            width  -= tmpSize.Width * 2;
            heigth -= tmpSize.Height * 2;

            // Make sure neither is smaller than 1.
            // 
            width = Math.Max( 1, width );
            heigth = Math.Max( 1, heigth );

            return new Size(width, heigth);
        }
        #endregion // GetItemSizeIconic

        #region CanHotTrack
        public bool CanHotTrack(UltraListViewItem item)
        {
            // An item not attached to a control never hot tracks.
            UltraListView control = item.Control;
            if (control == null)
                return false;

			// An item-level False always wins. An item-level True, or the control-wide HotTracking
			// setting, allows tracking, but only while no mouse button is down, the item is
			// enabled and the control is on the active form.
			if (item.HotTracking == DefaultableBoolean.False)
				return false;
			if (item.HotTracking == DefaultableBoolean.True || this.listView.ItemSettings.HotTracking)
			{
				// Hot tracking is only allowed while no mouse button is pressed.
				//
				if (System.Windows.Forms.Control.MouseButtons == MouseButtons.None)
				{
					if ( this.IsEnabled( item ) && Utilities.IsControlOnActiveForm( control ) )
						return true;
				}
			}

			return false;
        }
        #endregion // CanHotTrack

        #region IsEnabled
        public bool IsEnabled(UltraListViewItemBase item)
        {
			// A null item counts as disabled.
			if ( item == null )
				return false;

			// A subitem is judged by its parent item. The item, its group if it has one, and the
			// control must all be enabled.
			UltraListViewItem listViewItem = item is UltraListViewItem ? item as UltraListViewItem : ((UltraListViewSubItem)item).Item;

			if (listViewItem.Enabled == false)
				return false;

			if (listViewItem.Group != null && listViewItem.Group.Enabled == false)
				return false;

			return this.listView.Enabled;
        }
        #endregion // IsEnabled

        #region IsVisible
        public bool IsVisible(UltraListViewItemBase item)
        {
            return this.IsVisible( item, true );
        }

        public bool IsVisible( UltraListViewItemBase item, bool includeControlVisibility )
        {
			// As in IsEnabled, a subitem uses its parent item, and both the item and any group
			// must be visible. With includeControlVisibility false, the control's own Visible flag
			// is ignored.
			UltraListViewItem listViewItem = item is UltraListViewItem ? item as UltraListViewItem : ((UltraListViewSubItem)item).Item;

			if (listViewItem.Visible == false)
				return false;
			
			if (listViewItem.Group != null && listViewItem.Group.Visible == false)
				return false;

            return includeControlVisibility ? this.listView.Visible : true;
        }
        #endregion //IsVisible	

        #region IsLassoSelectSupported
        /// <summary>
        /// Returns whether lasso select is supported given the specified mouse buttons.
        /// </summary>
        /// <param name="mouseButtons">The mouse buttons that are pressed.</param>
        public bool IsLassoSelectSupported(MouseButtons mouseButtons)
        {
            UltraListViewItemSettings itemSettings = this.listView.ItemSettings;

            // Lasso selection needs Extended selection and a LassoSelectMode other than None.
            if (this.SelectionType != SelectionType.Extended)
                return false;

            LassoSelectMode lassoSelectMode = itemSettings.LassoSelectMode;

            if (lassoSelectMode == LassoSelectMode.None)
                return false;

            // Each pressed button is matched against its own flag in the mode. For example, a mode
            // of LeftMouseButton with Left|Right pressed returns true through the left button, and
            // a mode of RightMouseButton with only Left pressed returns false.
            bool isLeftMouseButton = (mouseButtons & MouseButtons.Left) == MouseButtons.Left;            
            bool isRightMouseButton = (mouseButtons & MouseButtons.Right) == MouseButtons.Right;
            
            if (isLeftMouseButton && (lassoSelectMode & LassoSelectMode.LeftMouseButton) == LassoSelectMode.LeftMouseButton)
                return true;

            if (isRightMouseButton && (lassoSelectMode & LassoSelectMode.RightMouseButton) == LassoSelectMode.RightMouseButton)
                return true;

            return false;
        }
        #endregion // IsLassoSelectSupported

        #endregion //Properties	
    }
    #endregion // ItemSettingsResolved

    #region ItemEditorOwner
    /// <summary>
    /// Every ownerContext this owner receives is expected to be an UltraListViewItem, and answers
    /// that are not per item come from the main column or the control.
    /// </summary>
    internal class ItemEditorOwner : EmbeddableEditorOwnerBase
	{
		#region Private Vars

		/// <summary>
		/// The settings whose Control and SettingsResolved supply every answer below.
		/// </summary>
		private UltraListViewItemSettings itemSettings;

		#endregion // Private Vars

		#region Constructor

		internal ItemEditorOwner(UltraListViewItemSettings itemSettings)
		{
			this.itemSettings = itemSettings;
		}

		#endregion // Constructor

		#region Base class overrides

		#region GetEditorElement

		public override EmbeddableUIElementBase GetEditorElement(object ownerContext)
		{
			// Returns null when the context is not an item or the item currently has no UI
			// element.
			UltraListViewItem item = ownerContext as UltraListViewItem;

			UltraListViewItemUIElement listViewItemElem = item != null ? item.UIElement : null;

			if (listViewItemElem == null)
				return null;

			return listViewItemElem.ItemEmbeddableElement;
		}

		#endregion // GetEditorElement

		#region GetEditor

		public override EmbeddableEditorBase GetEditor(object ownerContext)
		{
			return this.itemSettings.SettingsResolved.Editor;
		}

		#endregion // GetEditor

		#region DesignMode

		public override bool DesignMode
		{
			get
			{
				return this.itemSettings.Control.IsDesignMode;
			}
		}

		#endregion // DesignMode

		#region GetValue

		public override object GetValue(object ownerContext)
		{
			UltraListViewItem item = ownerContext as UltraListViewItem;

			return item.Value;
		}

		#endregion // GetValue 

		#region GetDataType

		public override Type GetDataType(object ownerContext)
		{
			UltraListView control = this.itemSettings.Control;
			
			UltraListViewStyle view = control.View;

			return control.MainColumn.DataType;
		}

		#endregion // GetDataType

		#region GetFormatInfo

		public override void GetFormatInfo(object ownerContext, out string format, out IFormatProvider provider)
		{
			// The main column's format is used when it is non-empty, and its provider when it is
			// non-null. Otherwise the base owner's value is used, and the two are chosen
			// independently of each other.
			UltraListViewMainColumn col		 = this.itemSettings.Control.MainColumn;
			string				  colFormat  = col.Format;
			IFormatProvider		  colProvider = col.FormatProvider;

			string defFormat = string.Empty;
			IFormatProvider defProvider = null;
			base.GetFormatInfo(ownerContext, out defFormat, out defProvider);


			format   = colFormat != null && colFormat.Length > 0 ? colFormat : defFormat;
			provider = colProvider != null ? colProvider : defProvider;
		}

		#endregion // GetFormatInfo

		#region GetImageList

		public override ImageList GetImageList(object ownerContext)
		{
			return this.itemSettings.Control.ViewSettings.ImageList;
		}

		#endregion // GetImageList 

		#region GetImageTransparentColor

		public override System.Drawing.Color GetImageTransparentColor(object ownerContext)
		{
			return this.itemSettings.Control.ImageTransparentColorResolved;
		}

		#endregion // GetImageTransparentColor

		#region GetNullText

		public override bool GetNullText(object ownerContext, out string nullText)
		{
			// Always reports a null text, taken from the main column's resolved settings.
			nullText = this.itemSettings.Control.MainColumn.SettingsResolved.NullText;
			return true;
		}

		#endregion // GetNullText

		#region GetValueList

		public override IValueList GetValueList(object ownerContext)
		{
			// The main column's value list takes priority over whatever the base owner supplies.
			IValueList ret = this.itemSettings.Control.MainColumn.ValueList;
			if (ret == null)
				return base.GetValueList (ownerContext);
			return ret;
		}

		#endregion // GetValueList

		#region IsEnabled

		public override bool IsEnabled(object ownerContext)
		{
			UltraListViewItem item = ownerContext as UltraListViewItem;
			
			return this.itemSettings.SettingsResolved.IsEnabled(item);
		}

		#endregion // IsEnabled

		#region IsReadOnly

		public override bool IsReadOnly(object ownerContext)
		{
			// Never read-only here; whether an item can be edited is decided by CanEditItem in the
			// mouse-down and before-enter-edit-mode callbacks.
			return false;
		}

		#endregion // IsReadOnly 

		#region IsMultiLine

		public override bool IsMultiLine(object ownerContext)
		{
			// Multi-line and word wrap both follow the resolved MaxLines, so only iconic views
			// with an explicit MaxLines above 1 wrap.
			return this.itemSettings.SettingsResolved.MaxLines > 1;
		}

		#endregion // IsMultiLine

		#region WrapText

		public override bool WrapText(object ownerContext)
		{
			return this.IsMultiLine( ownerContext );
		}

		#endregion // WrapText

		#region ResolveAppearance

		public override bool ResolveAppearance(
			object						ownerContext, 
			ref AppearanceData			appearance, 
			ref AppearancePropFlags		requestedProps, 
			EmbeddableEditorArea		area,
			bool						hotTracking,
			string						customArea)
		{
			UltraListViewItem item = ownerContext as UltraListViewItem;

			UltraListViewItemAppearanceManager appearanceMgr = this.itemSettings.Control.ItemSettingsResolved.AppearanceManager;

			ItemStates state = item.GetItemState(true);

			if (area == EmbeddableEditorArea.Default || area == EmbeddableEditorArea.Text)
			{
				// Only the Default and Text areas are resolved here. For any other area the method
				// returns false and the editor does not use this owner's appearance.
				UltraListViewItemAppearanceManager.MakeBackColorTransparent(ref appearance, ref requestedProps);

				if (item != null
					&& item.IsMeasuring
					&& (requestedProps & AppearancePropFlags.FontData) == AppearancePropFlags.FontData)
				{
					// While the item is being measured, bold, italic and underline are forced on
					// and their bits are cleared from requestedProps, so the later resolution
					// cannot turn them off.
					appearance.FontData.Bold = DefaultableBoolean.True;
					requestedProps &= ~AppearancePropFlags.FontBold;
					appearance.FontData.Italic = DefaultableBoolean.True;
					requestedProps &= ~AppearancePropFlags.FontItalic;
					appearance.FontData.Underline = DefaultableBoolean.True;
					requestedProps &= ~AppearancePropFlags.FontUnderline;
				}

				// Bits that do not apply in the editor context are removed before the item's
				// appearance is resolved for its current state.
				UltraListViewItemAppearanceManager.RemoveNonApplicablePropertyBits(ItemAppearanceResolutionContext.EmbeddableEditor, ref requestedProps);
				appearanceMgr.ResolveItemAppearanceHelper(item, ref appearance, ref requestedProps, state, ItemAppearanceResolutionContext.EmbeddableEditor);

				return true;
			}

			return false;
		}

		#endregion // ResolveAppearance

		#region GetControl

		public override System.Windows.Forms.Control GetControl(object ownerContext)
		{
			return this.itemSettings.Control;
		}

		#endregion // GetControl

		#region EnterEditModeOnClick

		public override bool EnterEditModeOnClick(object ownerContext)
		{
			return false;
		}

		#endregion // EnterEditModeOnClick

		#region OnEditorMouseDown

		public override void OnEditorMouseDown(EmbeddableUIElementBase embeddableElem, EmbeddableMouseDownEventArgs e)
		{
			// Only respond to left clicks
			MouseButtons button = e.MouseArgs.Button;
			// Only the left button is handled. Any other button goes to the parent element and is
			// not eaten.
			if (MouseButtons.Left != button)
			{
				// Let the parent element handle other mouse buttons.
				e.NotifyParentElement	= true;
				e.EatMessage			= false;
				return;
			}


			UltraListViewItem listItem = embeddableElem.OwnerContext as UltraListViewItem;

			// A click on a button of the editor activates the item.
			//
			if (e.ElementType == EmbeddableClickEventArgs.EmbeddableElementType.Button)
			{
				// A click on an editor button activates the item. The message is eaten only if
				// activation succeeded.
				if (listItem.Activate())
					e.EatMessage = true;						// To eat the mouse up.
				else
				{
					e.EatMessage = false;
				}

				return;
			}


			// Edit entry needs an item, editing allowed including AllowEdit, and no modifier keys
			// held. A click on the text activates the item if needed and starts editing at once; a
			// click on any other part only arms edit mode for the next mouse up.
			if (listItem != null	&&
				this.itemSettings.SettingsResolved.CanEditItem(listItem, true)	&&
				Control.ModifierKeys == Keys.None)
			{
				if (e.ElementType == EmbeddableClickEventArgs.EmbeddableElementType.Text)
				{
					if (listItem.IsActive || listItem.Activate())
					{
						this.itemSettings.Control.EmbeddableEditorManager.BeginEdit();
						e.EatMessage = false;
					}
				}
				else
				{
					// set a flag to let the editor manager know that it can enter edit mode
					// on the next mouse up.
					//
					this.itemSettings.Control.EmbeddableEditorManager.CanEnterEditModeOnNextMouseUp = true;
				}
			}
		}

		#endregion // OnEditorMouseDown

		#region GetBorderStyle

		public override bool GetBorderStyle(object ownerContext, out UIElementBorderStyle borderStyle)
		{
			// The editor draws no border of its own, whatever the item's border style is.
			borderStyle			= UIElementBorderStyle.None;
			return true;
		}

		#endregion // GetBorderStyle

		#region GetMaskInfo

		public override bool GetMaskInfo(object ownerContext, out string mask, out UltraWinMaskedEdit.MaskMode dataMode, out UltraWinMaskedEdit.MaskMode displayMode, out UltraWinMaskedEdit.MaskMode clipMode)
		{
			string maskMy = null;
			UltraWinMaskedEdit.MaskMode dataModeMy = UltraWinMaskedEdit.MaskMode.Raw;
			UltraWinMaskedEdit.MaskMode displayModeMy = UltraWinMaskedEdit.MaskMode.Raw;
			UltraWinMaskedEdit.MaskMode clipModeMy = UltraWinMaskedEdit.MaskMode.Raw;
			// The base owner's mask info is used when it supplies some. Otherwise there is no
			// mask, display includes literals and data and clip stay raw. The method always
			// reports true.
			if (base.GetMaskInfo(ownerContext, out maskMy, out dataModeMy, out displayModeMy, out clipModeMy))
			{
				mask = maskMy;
				displayMode = displayModeMy;
				dataMode = dataModeMy;
				clipMode = clipModeMy;
				return true;	
			}

			mask = null;
			displayMode = UltraWinMaskedEdit.MaskMode.IncludeLiterals;
			dataMode = UltraWinMaskedEdit.MaskMode.Raw;
			clipMode = UltraWinMaskedEdit.MaskMode.Raw;
			return true;		
		}

		#endregion // GetMaskInfo
        
        #region GetMaxLines
		/// <summary>
		/// Returns the maxlines setting to be applied to each item.
		/// </summary>
		/// <param name="ownerContext">The item.</param>
		/// <param name="maxLines">The maximum number of lines.</param>
		/// <returns>True if more than one line is allowed.</returns>
		public override bool GetMaxLines( object ownerContext, out int maxLines  )
		{
			// Same source as IsMultiLine: true only when more than one line is allowed.
			maxLines = this.itemSettings.SettingsResolved.MaxLines;
			return maxLines > 1 ? true : false;
		}
		#endregion // GetMaxLines

		#region UseDefaultEditorCursor
		/// <summary>
		/// Returning false keeps the editor's default cursor from being used.
		/// </summary>
		public override bool UseDefaultEditorCursor(object ownerContext)
		{
			// If we don't do this, the cursor will remain as an I-Beam
			// when the user restarts edit mode on the editor with
			// the mouse directly over the element again
			return false;
		}
		#endregion // UseDefaultEditorCursor

        #region ShouldDrawFocus

        /// <summary>
        /// Returns true if the focus rect should be drawn for the specified owner context.
        /// </summary>
        /// <param name="ownerContext">The item.</param>
        /// <returns>Always false.</returns>
        public override bool ShouldDrawFocus(object ownerContext)
        {
            return false;
        }
        #endregion //ShouldDrawFocus

		#region OnEditorBeforeEnterEditMode

		/// <summary>
		/// The item is found through the element's ancestor chain. Editing is checked without
		/// AllowEdit, then the editor events are hooked before true lets edit mode start. Returning
		/// false cancels entering edit mode.
		/// </summary>
		protected override bool OnEditorBeforeEnterEditMode(EmbeddableEditorBase editor, EmbeddableUIElementBase element)
		{
			UltraListViewItemUIElement itemElem = element.GetAncestor(typeof(UltraListViewItemUIElement)) as UltraListViewItemUIElement;

			if (itemElem != null && this.itemSettings.SettingsResolved.CanEditItem(itemElem.Item, false))
			{
				this.itemSettings.Control.EmbeddableEditorManager.HookEditorEvents(editor, true);
				return true;
			}

			return false;
		}

		#endregion // OnEditorBeforeEnterEditMode

		#region IsKeyMapped

		public override bool IsKeyMapped(Keys keyData, EmbeddableUIElementBase element)
		{
			UltraListView listView = this.itemSettings.Control;

			// Key mappings are looked up against the control's current state bits, so the same key
			// can be mapped in one state and unmapped in another.
			return listView.KeyActionMappings.IsKeyMapped(keyData, (long)listView.CurrentState);
		}

		#endregion // IsKeyMapped

		#region GetPadding

		// The iconic views need padding around the text area for
		// their editor positioning.
		//
		public override bool GetPadding(object ownerContext, out Size padding)
		{
			// Iconic views report a fixed text-area padding. Other views report no padding and
			// return false.
			padding = Size.Empty;

			if (this.itemSettings.Control.IsViewIconic)
			{
				padding = ItemMetrics.textAreaPaddingIconic;
				return true;
			}

			return false;
		}

		#endregion // GetPadding

		#region GetScrollBarLook

		/// <summary>
		/// Returns the scroll bar look of the control.
		/// </summary>
		/// <param name="ownerContext">The item.</param>
		/// <returns>The control's ScrollBarLook, or null if there is no control.</returns>
        public override ScrollBarLook GetScrollBarLook(object ownerContext)
		{
			UltraListView listView = this.itemSettings.Control;
			if (null == listView)
				return null;

			return listView.ScrollBarLook;
		}

		#endregion // GetScrollBarLook

		#region GetDisplayStyle

		/// <summary>
		/// Returns the display style the specified context.
		/// </summary>
		/// <param name="ownerContext">The item.</param>
		/// <returns>The display style.</returns>
		public override EmbeddableElementDisplayStyle GetDisplayStyle( object ownerContext )
		{
			// Every item uses the same display style, whatever the context.
			return EmbeddableElementDisplayStyle.VisualStudio2005;
		}

		#endregion // GetDisplayStyle

		
		#endregion // Base class overrides
	}
    #endregion
}
