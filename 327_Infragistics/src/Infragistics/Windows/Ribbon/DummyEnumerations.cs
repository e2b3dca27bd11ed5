namespace Infragistics.Windows.Ribbon
{
	#region ### Mentioning Nonpublic Symbols ###
	
	/// <summary>
	/// Enumerates the possible types of information that can be associated with an ApplicationMenu2010Item.
	/// </summary>
	public enum ApplicationMenu2010ItemType
	{
		/// <summary>
		/// Item represents a button that can be used to invoke a command or open a dialog.
		/// </summary>
		Button,

		/// <summary>
		/// Item represents a tab.
		/// </summary>
		Tab,
	}

	/// <summary>
	/// Enumerates the styles of the application menu.
	/// </summary>
	public enum ApplicationMenuMode
	{
		/// <summary>
		/// The application menu is displayed in the Office 2007 style.
		/// </summary>
		Office2007,

		/// <summary>
		/// The application menu is displayed in the Office 2010 style.
		/// </summary>
		Office2010,
	}

	/// <summary>
	/// Enumerates the display modes for a gallery tool item's selection.
	/// </summary>
	public enum GalleryItemSelectionDisplayMode
	{
		/// <summary>
		/// The value is resolved by the container of the item.
		/// </summary>
		Default,

		/// <summary>
		/// The selected item is not visually identified.
		/// </summary>
		None,

		/// <summary>
		/// Only the item image is highlighted.
		/// </summary>
		HighlightImageOnly,

		/// <summary>
		/// The entire item (image + text) is highlighted.
		/// </summary>
		HighlightEntireItem,
	}

	/// <summary>
	/// Enumerates the display modes for an item's text in a gallery tool item.
	/// </summary>
	public enum GalleryItemTextDisplayMode
	{
		/// <summary>
		/// The value is resolved by the container of the item.
		/// </summary>
		Default,

		/// <summary>
		/// The text is always displayed.
		/// </summary>
		Always,

		/// <summary>
		/// The text is only shown when displayed in the drop down.
		/// </summary>
		OnlyInDropDown,

		/// <summary>
		/// The text is never displayed.
		/// </summary>
		Never,
	}

	/// <summary>
	/// Enumerates the parts of a tool that a KeyTip can be placed relative to.
	/// </summary>
	public enum KeyTipPlacementType
	{
		/// <summary>
		/// The small image of the tool.
		/// </summary>
		SmallImage,

		/// <summary>
		/// For the check indicator
		/// </summary>
		CheckIndicator,

		/// <summary>
		/// For the caption
		/// </summary>
		Caption,

		/// <summary>
		/// For the drop down button.
		/// </summary>	
		DropDownButton,
	}

	/// <summary>
	/// Enumerates the actions that are performed during tool resizing.
	/// </summary>
	public enum GroupVariantResizeAction
	{
		/// <summary>
		/// The number of items shown in the preview area of a gallery is reduced.
		/// </summary>
		ReduceGalleryPreviewItems,

		/// <summary>
		/// The number of rows used when wrapping items horizontally is increased.
		/// </summary>
		IncreaseHorizontalWrapRowCount,

		/// <summary>
		/// The preview area of a gallery is hidden.
		/// </summary>
		HideGalleryPreview,

		/// <summary>
		/// Large tools are reduced in size. 
		/// </summary>
		/// <seealso cref="RibbonToolSizingMode"/>
		ReduceImageAndTextLargeTools,

		/// <summary>
		/// Normal tools are reduced in size.
		/// </summary>
		/// <seealso cref="RibbonToolSizingMode"/>
		ReduceImageAndTextNormalTools,

		/// <summary>
		/// The ribbon group is collapsed.
		/// </summary>
		CollapseRibbonGroup,
	}

	/// <summary>
	/// Enumerates the behaviors related to the clearing of active KeyTips when a shortcut has been invoked.
	/// </summary>
	public enum KeyTipActivationBehavior
	{
		/// <summary>
		/// All KeyTips are cleared when the shortcut is invoked.
		/// </summary>
		DismissKeyTips,

		/// <summary>
		/// All KeyTips are cleared and the intermediate containers are deactivated when the shortcut is invoked.
		/// </summary>
		DismissKeyTipsAndDeactivateContainers,

		/// <summary>
		/// The current KeyTips are retained so user can navigate within the shortcut.
		/// </summary>
		KeepCurrentKeyTips,
	}

	/// <summary>
	/// Enumerates the alignment options for a KeyTip.
	/// </summary>
	public enum KeyTipAlignment
	{
		/// <summary>
		/// The KeyTip is aligned to the top and the left of the tool's implicit or explicit designated alignment area.
		/// </summary>
		TopLeft = 1,

		/// <summary>
		/// The KeyTip is aligned to the top and the center of the tool's implicit or explicit designated alignment area.
		/// </summary>
		TopCenter = 1 << 1,

		/// <summary>
		/// The KeyTip is aligned to the top and the right of the tool's implicit or explicit designated alignment area.
		/// </summary>
		TopRight = 1 << 2,

		/// <summary>
		/// The KeyTip is aligned to the middle and the left of the tool's implicit or explicit designated alignment area.
		/// </summary>
		MiddleLeft = 1 << 4,

		/// <summary>
		/// The KeyTip is aligned to the middle of the tool's implicit or explicit designated alignment area.
		/// </summary>
		MiddleCenter = 1 << 5,

		/// <summary>
		/// The KeyTip is aligned to the middle and the right of the tool's implicit or explicit designated alignment area.
		/// </summary>
		MiddleRight = 1 << 6,

		/// <summary>
		/// The KeyTip is aligned to the bottom and the left of the tool's implicit or explicit designated alignment area.
		/// </summary>
		BottomLeft = 1 << 8,

		/// <summary>
		/// The KeyTip is aligned to the bottom and the center of the tool's implicit or explicit designated alignment area.
		/// </summary>
		BottomCenter = 1 << 9,

		/// <summary>
		/// The KeyTip is aligned to the bottom and the right of the tool's implicit or explicit designated alignment area.
		/// </summary>
		BottomRight = 1 << 10
	}

	/// <summary>
	/// Enumerates the reasons for which a popup is opened.
	/// </summary>
	internal enum PopupOpeningReason
	{
		/// <summary>
		/// None is the default value (0) of this enum, so an uninitialized field reads as no
		/// recorded reason.
		/// </summary>
		None,
		Mouse,
		Keyboard,
		/// <summary>
		/// Listed apart from Keyboard, so an opening through KeyTips can be told from other
		/// keyboard input.
		/// </summary>
		KeyTips
	}

	#endregion // Mentioning Nonpublic Symbols
}
#region ### XamRibbon ###
namespace Infragistics.Windows.Ribbon
{
	/// <summary>
	/// Determines how child tools are vertically aligned within a wrap panel of the ribbon.
	/// </summary>
	public enum RibbonPanelVerticalToolAlignment
	{
		/// <summary>
		/// The tools are centered within the panel with respect to the wrap direction.
		/// </summary>
		Center,

		/// <summary>
		/// The tools are top-aligned within the panel with respect to the wrap direction.
		/// </summary>
		Top,

		/// <summary>
		/// The tools are bottom-aligned within the panel with respect to the wrap direction.
		/// </summary>
		Bottom,
	}

	/// <summary>
	/// Enumerates the kinds of objects shown by a quick access toolbar placeholder.
	/// </summary>
	public enum QatPlaceholderToolType
	{
		/// <summary>
		/// Indicates that the object to show in the placeholder is a tool.
		/// </summary>
		Tool,

		/// <summary>
		/// Indicates that the object to show in the placeholder is a ribbon group.
		/// </summary>
		RibbonGroup,
	}

	/// <summary>
	/// Enumerates supported sizing modes of a ribbon tool.
	/// </summary>
	public enum RibbonToolSizingMode
	{
		/// <summary>
		/// Only the image is shown.
		/// </summary>
		ImageOnly,
	
		/// <summary>
		/// The image displays at a normal size with the element's caption.
		/// </summary>
		ImageAndTextNormal,

		/// <summary>
		/// The image displays at a large size with the element's caption.
		/// </summary>
		ImageAndTextLarge,
	}

	/// <summary>
	/// Enumerates the placement of text relative to an image.
	/// </summary>
	public enum TextPlacement
	{
		/// <summary>
		/// The text is placed according to the default of the container.
		/// </summary>
		Default,

		/// <summary>
		/// The text will be placed above the image of the tool.
		/// </summary>
		AboveImage,

		/// <summary>
		/// The text will be placed below the image of the tool.
		/// </summary>
		BelowImage,

		/// <summary>
		/// The text will be placed left of the image of the tool.
		/// </summary>
		LeftOfImage,

		/// <summary>
		/// The text will be placed right of the image of the tool.
		/// </summary>
		RightOfImage
	}

	/// <summary>
	/// Enumerates the possible behaviors of a gallery tool item.
	/// </summary>
	public enum GalleryToolItemBehavior
	{
		/// <summary>
		/// The item adheres to traditional button behavior.
		/// </summary>
		Button,
		
		/// <summary>
		/// The item behaves like a state button.
		/// </summary>
		StateButton,
	}

	/// <summary>
	/// Enumerates options for the menu tool button style.
	/// </summary>
	public enum MenuToolButtonType
	{
		/// <summary>
		/// The tool displays as a drop down.
		/// </summary>
		DropDown,

		/// <summary>
		/// The tool displays as a segmented button.
		/// </summary>
		Segmented,

		/// <summary>
		/// The tool displays as a segmented button with a state.
		/// </summary>
		SegmentedState,
	}

	/// <summary>
	/// Enumerates the locations where a tool can be displayed.
	/// </summary>
	public enum ToolLocation
	{
		/// <summary>
		/// The location is unknown.
		/// </summary>
		Unknown = 0,

		/// <summary>
		/// The tool is located within a ribbon group.
		/// </summary>
		Ribbon = 1,

		/// <summary>
		/// The tool is located within a menu.
		/// </summary>
		Menu = 2,

		/// <summary>
		/// The tool is located within the QuickAccessToolbar.
		/// </summary>
		QuickAccessToolbar = 3,

		/// <summary>
		/// The tool is located within the 2007-style ApplicationMenu.
		/// </summary>
		ApplicationMenu = 4,

		/// <summary>
		/// The tool is located within the 2007-style ApplicationMenu footer toolbar.
		/// </summary>
		ApplicationMenuFooterToolbar = 5,

		/// <summary>
		/// The tool is located within the 2007-style ApplicationMenu recent items area.
		/// </summary>
		ApplicationMenuRecentItems = 6,

		/// <summary>
		/// The tool is located within a sub menu of the 2007-style ApplicationMenu.
		/// </summary>
		ApplicationMenuSubMenu = 7,

		/// <summary>
		/// The tool is located within the 2010-style application menu.
		/// </summary>
		ApplicationMenu2010 = 8,
		
		/// <summary>
		/// The tool is located within the tab item area toolbar.
		/// </summary>
		TabItemAreaToolbar = 9,
	}

	/// <summary>
	/// Enumerates the modes of the ribbon.
	/// </summary>
	internal enum RibbonMode
	{
		/// <summary>
		/// The ribbon is in normal mode.
		/// </summary>
		Normal,

		/// <summary>
		/// The ribbon is in the key tips pending state.
		/// </summary>
		KeyTipsPending,

		/// <summary>
		/// The ribbon is in the key tips active state.
		/// </summary>
		KeyTipsActive,

		/// <summary>
		/// The ribbon is in the item navigation state.
		/// </summary>
		ActiveItemNavigation
	}

	/// <summary>
	/// Enumerates the valid placements of the quick access toolbar.
	/// </summary>
	public enum QuickAccessToolbarLocation
	{
		/// <summary>
		/// The quick access toolbar is shown above the ribbon.
		/// </summary>
		AboveRibbon,

		/// <summary>
		/// The quick access toolbar is shown below the ribbon.
		/// </summary>
		BelowRibbon,
	}

	/// <summary>
	/// Shows the current state of ribbon auto hiding.
	/// </summary>
	public enum RibbonAutoHideState
	{
		/// <summary>
		/// The ribbon is not hidden because of the auto hide feature.
		/// </summary>
		NotHidden,

		/// <summary>
		/// The ribbon is hidden because of the auto hide feature.
		/// </summary>
		Hidden,
	}
}
#endregion // ### XamRibbon ###
