using System;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.UltraColorPalette.UIElements;

namespace Infragistics.Win.UltraColorPalette
{
	/// <summary>
	/// Class that manages dragging of color wells and dropping them in the custom palette.
	/// </summary>
	internal class ColorWellDragManager : IDisposable
	{
		#region Private Vars

		// The UltraColorPalette.
		private UltraColorPalette colorPalette;
		
		// Information about the color that is being dragged.
		private ColorWellUIElement colorWellUIElementBeingDragged;
		/// <summary>
		/// Captured at drag start so a cancelled drag can put the color back where it came from.
		/// </summary>
		private Color colorBeingDragged;
		/// <summary>
		/// Position in the custom palette at drag start; DragCancel reinserts at this same index.
		/// </summary>
		private int indexBeingDragged;
		/// <summary>
		/// Only swatches taken from the custom palette are removed at start and restored on cancel;
		/// others are copied in on drop.
		/// </summary>
		private bool isDraggingFromCustomPalette;

		// DragDropIndicator manager.
		private DragDropIndicatorManager dragDropIndicatorManager;
		/// <summary>
		/// Kept so the preview can be disposed when the drag ends or restarts.
		/// </summary>
		private Bitmap dragPreviewBitmap;
		
		private UltraColorWellMessageFilter ultraColorWellMessageFilter;

		// Information about the drop target.
		private ColorWellUIElement dropColorWellUIElement;
		/// <summary>
		/// Near drops before the target swatch, Far drops after it; DragEnd turns Far into index +
		/// 1.
		/// </summary>
		private IndicatorAlignment indicatorAlignment;
		/// <summary>
		/// Reset on every DragMove and read by DragEnd, so only the last mouse position decides
		/// whether the drop happens.
		/// </summary>
		private bool isDropValid;
		#endregion Private Vars

		#region Constructor
		internal ColorWellDragManager(UltraColorPalette colorPalette)
		{
			this.colorPalette = colorPalette;
		}
		#endregion Constructor

		#region Properties

		private UltraColorPalette ColorPalette
		{
			get
			{
				return this.colorPalette;
			}
		}

		/// <summary>
		/// Returns true if a drag is in progress.
		/// </summary><remarks>
		/// Primarily used to get rid of ToolTips during a drag.
		/// </remarks>
		public bool IsDragging
		{
			get
			{
				// The indicator manager exists only between DragStart and the disposal of drag
				// resources, so its presence marks an active drag.
				return this.dragDropIndicatorManager != null;
			}
		}
		#endregion Properties

		#region Private Methods
		private Bitmap CreateDragPreviewImage()
		{
			// Releases any previous preview so a second drag does not leak a bitmap.
			DisposeDragPreviewImage();
			this.dragPreviewBitmap = this.colorWellUIElementBeingDragged.DrawToBitmap(false, AlphaBlendMode.Optimized);
			return this.dragPreviewBitmap;
		}
		private void DisposeDragPreviewImage()
		{
			if (dragPreviewBitmap != null)
				dragPreviewBitmap.Dispose();
		}
		private void DisposeDragDropIndicatorManager()
		{
			if (this.dragDropIndicatorManager != null)
			{
				// Hides the indicator windows before disposal so nothing stays on screen.
				this.dragDropIndicatorManager.HideDragIndicator();
				this.dragDropIndicatorManager.Dispose();
				// Set to null so IsDragging reports false and a repeated dispose does nothing.
				this.dragDropIndicatorManager = null;
			}
		}
		private void DisposeDragResources()
		{			
			// The filter goes first so no Escape key can reach DragCancel while the rest is being
			// torn down.
			DisposeMessageFilter();
			DisposeDragDropIndicatorManager();
			DisposeDragPreviewImage();
		}
		private void DisposeMessageFilter()
		{
			if (ultraColorWellMessageFilter != null)
			{
				Utilities.RemoveMessageFilter(ultraColorWellMessageFilter);
				ultraColorWellMessageFilter = null;
			}
		}
		#endregion Private Methods

		#region Public Methods
		/// <summary>
		/// Cancels the drag and restores the dragged custom color.
		/// </summary>
		public void DragCancel()
		{
			// Capture is released before reinserting so the palette stops routing mouse input to
			// the drag.
			ColorPalette.UIElement.TerminateCapture();
			DisposeDragResources();
			// The swatch was removed in DragStart, so a cancel must reinsert it at its old index
			// to leave the palette unchanged.
			if (isDraggingFromCustomPalette)
				ColorPalette.PaletteInfo.InsertCustomColor(indexBeingDragged, colorBeingDragged);
		}

		/// <summary>
		/// Releases the stuff used in the drag.  Moves the color if necessary.
		/// </summary>
		public void DragEnd()
		{
			ColorPalette.UIElement.TerminateCapture();

			if (isDropValid)
			{
				// Insert the custom color.
				UltraPaletteInfo paletteInfo = ColorPalette.PaletteInfo;
				// With a valid drop but no target swatch (the add button), the color goes to the
				// front of the list.
				int index = 0;

				if (dropColorWellUIElement != null)
				{
					// Coords.X is used as the position in the custom color list.
					index = dropColorWellUIElement.Coords.X;
					if (this.indicatorAlignment == IndicatorAlignment.Far)
						index++;
				}

				// For a drag from the custom palette the color was already removed at start, so
				// this insert acts as a move.
				paletteInfo.InsertCustomColor(index, colorBeingDragged);
			}

			DisposeDragResources();
		}

		/// <summary>
		/// Computes the drag stuff for an ongoing drag.
		/// </summary>
		public void DragMove()
		{
			// Show the drag indicator.
			Point screenCursor = Cursor.Position;
			Point dragIndicatorLocation = screenCursor;
			// Centres the preview on the cursor, e.g. a 16x16 swatch at cursor (100,50) is drawn
			// at (92,42).
			dragIndicatorLocation.X -= (colorWellUIElementBeingDragged.Rect.Width / 2);
			dragIndicatorLocation.Y -= (colorWellUIElementBeingDragged.Rect.Height / 2);
			this.dragDropIndicatorManager.ShowDragIndicator(dragIndicatorLocation);

			// Get the drop indicator location.
			Point pt = ColorPalette.PointToClient(screenCursor);
			bool mouseMoveProcessed = false;

			// Cleared first so any path that finds no target leaves the drop invalid.
			this.isDropValid = false;
			UIElement uiElement = ColorPalette.UIElement.ElementFromPoint(pt);
			if (uiElement != null)
			{
				Rectangle dropIndicatorLocation = Rectangle.Empty;

				// ------------------------------------------------------
				// Drop indicator rects
				// ------------------------------------------------------
				// 1 - before or after an existing custom palette swatch.
				// 2 - Over the last swatch in a palette
				// 3 - Maybe to the left/right of the add new color button
				// ------------------------------------------------------

				// Process case 1
				// Start by casting to a ColorWellUIElement.  This means the custom palette is populated.
				// If that fails, it may mean that we are in a custom palette that has no swatches.
				// In that case, we will default to the last UniversalPaletteUIElement or the first
				// swatch if we are near it.  We'll do the cast based on the ColorWellUIElement only.
				this.dropColorWellUIElement = uiElement as ColorWellUIElement;
				if (dropColorWellUIElement == null)
				{
					// The cursor is over the custom palette but not on a swatch, such as an empty
					// palette or the gap between swatches.
					CustomPaletteUIElement customPaletteUIElement = uiElement.GetAncestor(typeof(CustomPaletteUIElement)) as CustomPaletteUIElement;
					if (customPaletteUIElement != null)
					{
						this.isDropValid = true;
						dropColorWellUIElement = customPaletteUIElement.FindClosestColorWellUIElement(pt);
					}
				}

				// If we have a valid ColorWellUIElement (meaning case 1 OR case 2), draw our drag indicator.
				if (this.dropColorWellUIElement != null && this.dropColorWellUIElement.Parent is CustomPaletteUIElement)
				{
					// Convert the UIElement's rect to screen coords.
					dropIndicatorLocation = colorPalette.RectangleToScreen(dropColorWellUIElement.Rect);

					// Hit test left or right and place the drop indicator accordingly.
					int hitX = dropColorWellUIElement.Rect.Left + (dropColorWellUIElement.Rect.Width / 2);
					// The left half of a swatch, midpoint included, means insert before it; the
					// right half means after.
					indicatorAlignment = pt.X <= hitX ? IndicatorAlignment.Near : IndicatorAlignment.Far;

					this.dragDropIndicatorManager.ShowDropIndicator(dropIndicatorLocation, this.indicatorAlignment,
						System.Windows.Forms.Orientation.Vertical);
					this.isDropValid = true;
					mouseMoveProcessed = true;
				} 
				else
				{
					// Process case 3
					AddCustomColorButtonUIElement addCustomColorUIElement = uiElement as AddCustomColorButtonUIElement;
					// The element under the cursor may be a child of the button or elsewhere in
					// the palette, so the button is found through the palette.
					if ( addCustomColorUIElement == null)
					{
						// Hit test to see if we're over the + button.
						CustomPaletteUIElement customPaletteUIElement = uiElement.GetAncestor(typeof(CustomPaletteUIElement)) as CustomPaletteUIElement;
						if (customPaletteUIElement != null)
							addCustomColorUIElement = customPaletteUIElement.GetDescendant(typeof(AddCustomColorButtonUIElement)) as AddCustomColorButtonUIElement;
					}

					if ( addCustomColorUIElement != null)
					{
						// Convert the UIElement's rect to screen coords.
						dropIndicatorLocation = colorPalette.RectangleToScreen(addCustomColorUIElement.Rect);
						this.dragDropIndicatorManager.ShowDropIndicator(dropIndicatorLocation, IndicatorAlignment.Near, System.Windows.Forms.Orientation.Vertical);
						this.isDropValid = true;
						mouseMoveProcessed = true;
					}
				}
			}
			
			// Any position that is not a valid target hides a drop indicator left from an earlier
			// move.
			if ( !mouseMoveProcessed )
				this.dragDropIndicatorManager.HideDropIndicator();

		}

		/// <summary>
		/// Sets up stuff, customized based on the arguments passed in.
		/// </summary>
		/// <param name="colorWellUIElement"></param>
		/// <returns></returns>
		public bool DragStart(ColorWellUIElement colorWellUIElement)
		{
			this.colorWellUIElementBeingDragged = colorWellUIElement;
			this.colorBeingDragged = this.colorWellUIElementBeingDragged.Color;
			this.indexBeingDragged = this.colorWellUIElementBeingDragged.Index;
			// Decides whether the swatch is removed now and restored on cancel.
			this.isDraggingFromCustomPalette = this.colorWellUIElementBeingDragged.GetAncestor(typeof(CustomPaletteUIElement)) != null;

			// Initialized the drag indicator.
			this.dragDropIndicatorManager = new DragDropIndicatorManager(Point.Empty, new UIElement[] { this.colorWellUIElementBeingDragged },
				System.Windows.Forms.Orientation.Vertical, this.colorWellUIElementBeingDragged.Control, 1);

			// The preview must be drawn while the swatch is still in the palette, before
			// RemoveCustomColorAt below.
			Bitmap dragPreviewBitmap = this.CreateDragPreviewImage();
			this.dragDropIndicatorManager.InitializeDragIndicator(dragPreviewBitmap);
			DragDropIndicatorSettings dragDropIndicatorSettings = new DragDropIndicatorSettings();
			dragDropIndicatorSettings.Color = Color.FromArgb(74, 144, 226);
			this.dragDropIndicatorManager.InitializeDropIndicator(dragDropIndicatorSettings);

			// Setup a message filter.
			ultraColorWellMessageFilter = new UltraColorWellMessageFilter(this);
			// The filter swallows keyboard messages during the drag and turns Escape into a
			// cancel.
			Utilities.AddMessageFilter(ultraColorWellMessageFilter);

			// Remove swatch from custom palette.  We need to do this after we construct the
			// dragPreviewImage.
			if (this.isDraggingFromCustomPalette)
				ColorPalette.PaletteInfo.RemoveCustomColorAt(indexBeingDragged);

			// Always true.
			return true;
		}

		#endregion Public Methods

		#region IDisposable Members
		public void Dispose()
		{
			DisposeDragResources();
		}
		#endregion IDisposable Members


		#region UltraColorWellMessageFilter class
		private class UltraColorWellMessageFilter : IMessageFilter
		{
			private ColorWellDragManager colorWellDragManager;

			internal UltraColorWellMessageFilter(ColorWellDragManager colorWellDragManager)
			{
				this.colorWellDragManager = colorWellDragManager;
			}

			[System.Security.Permissions.SecurityPermission(System.Security.Permissions.SecurityAction.LinkDemand, Flags=System.Security.Permissions.SecurityPermissionFlag.UnmanagedCode)]
			bool IMessageFilter.PreFilterMessage(ref Message m)
			{
				// Messages outside the keyboard range pass through unchanged.
				if (m.Msg < UnsafeNativeMethods.WM_KEYFIRST ||
					m.Msg > 0x109)
				{
					return false;
				}

				if (m.Msg == UnsafeNativeMethods.WM_KEYDOWN &&
					(int)(long)m.WParam == ((int)Keys.Escape))
				{
					this.colorWellDragManager.DragCancel();
				}

				// All keyboard messages in the range are eaten while the filter is installed, so
				// other keys reach no control during the drag.
				return true;
			}
		}
		#endregion UltraColorWellMessageFilter class

	}
}
