using System;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.IGControls;

namespace Infragistics.Win.UltraColorPalette
{
    /// <summary>
    /// ContextMenuManager derived class that handles the options (right click) context menu.
    /// </summary>
    internal class OptionsContextMenuManager : ContextMenuManager
    {
		#region Private Vars
		// Our context menu click handler.
		private EventHandler contextMenuItemClickHandler;

		// The UltraColorPalette.
		private UltraColorPalette colorPalette;

		// The checked menu item, in this case that is the current color space RGB, CMYK, HSL
		private ContextMenuItem checkedItem = null;
        #endregion

        #region Constructor
        internal OptionsContextMenuManager(UltraColorPalette colorPalette)
        {
            // A palette is required because every click and popup reads or writes its color
            // settings.
            if (null == colorPalette)
                throw new ArgumentNullException();

            this.colorPalette = colorPalette;
            // Items are built once here; CreateMenuItems clears first, so calling it again will
            // not duplicate them.
            this.CreateMenuItems();

			// Hook into the popup event so that we can update the IsChecked property
			// based on the current color space.
			//
            this.Popup += new EventHandler(OptionsContextMenuManager_Popup);
        }

        #endregion

        #region Private Methods

        // Sets Checked == true for the given menu item, and Checked = false for all the
        // other menu items.
        //

		private void CheckItem( ContextMenuItem menuItem )
		{
			// Bail out if it's already checked.
			if ( menuItem == this.checkedItem )
				return;

			// Only one item carries a check, so the previous one is cleared before the new one is
			// marked.
			if (this.checkedItem != null )
				     this.checkedItem.Checked = false;

				// Update.
			menuItem.Checked = true;
			// Remembered so the next call can uncheck it without scanning all items.
			this.checkedItem = menuItem;
		}

		// Clears the menu items.
		// 
		private void ClearMenuItems()
		{
			// Remove the click event handlers.
			//
			foreach ( ContextMenuItem menuItem in this.MenuItems)
				menuItem.Click -= new EventHandler(this.OnContextMenuItemClicked);

			// Clear the items.
			this.MenuItems.Clear();
		}

		// Creates the menu items.
		//
		private void CreateMenuItems()
		{
			this.ClearMenuItems();

			// We want to initialize the context menu with the RGB, HSL, CMYK color
			// spaces.
			//
			// Add an "RGB" menu item and then specify which color space
			// this corresponds to using the Tag property.
			ContextMenuItem menuItem;

			// RGB item.
			//
			menuItem = this.MenuItems.Add("RGB");
			// The Tag holds the color space that the click and popup handlers cast back to.
			menuItem.Tag = ColorComponents.RGB;
			menuItem.Click += new EventHandler(this.OnContextMenuItemClicked);

			// HSL item.
			//
			menuItem = this.MenuItems.Add("HSL");
			menuItem.Tag = ColorComponents.HSL;
			menuItem.Click += new EventHandler(this.OnContextMenuItemClicked);

			// CMYK item
			//
			menuItem = this.MenuItems.Add("CMYK");
			menuItem.Tag = ColorComponents.CMYK;
			menuItem.Click += new EventHandler(this.OnContextMenuItemClicked);
		}

        #endregion Private Methods	

        #region Protected Methods

        /// <summary>
        /// Called when the object is diposed.
        /// </summary>
        protected override void OnDispose()
        {
            // Clean up resources.
            this.ClearMenuItems();
            // Handlers are removed first so disposed items keep no reference to this manager.
            base.OnDispose();
        }

        #endregion Protected Methods

        #region Private Methods

        // Called when a menu item is clicked.  
        //
        private void OnContextMenuItemClicked(Object sender, EventArgs e)
        {
            ContextMenuItem menuItem = (ContextMenuItem)sender;

			// The separator will call click.   ... just return.
			//
			if (menuItem.IsSeparator)
				return;

			// Cast the Tag to a ColorComponents.
			//
			ColorComponents newColorComponents = (ColorComponents)menuItem.Tag;

			// Set the color components for the color palette.
			//
			this.colorPalette.PaletteInfo.ColorComponents = newColorComponents;			
			// The check is updated only after the palette accepts the new color space.
			this.CheckItem ( menuItem );
		}

		// Called when the context menu pops up.
		//
		private void OptionsContextMenuManager_Popup(object sender, EventArgs e)
		{
			// Get the components setting from the palette.
			//
			ColorComponents colorComponents = this.colorPalette.ColorComponentsResolved;
			
			// Find the menu item that corresponds to the ColorComponentsResolved property.
			//
			foreach ( ContextMenuItem menuItem in this.MenuItems)
				if ( ( ColorComponents ) menuItem.Tag == colorComponents )
				{
					// The check is synced from the resolved value, which can change without any
					// menu click.
					CheckItem ( menuItem );
					// Stops at the first match; with no match the previous check stays as it was.
					return;
				}
		}
		#endregion
    }
}
