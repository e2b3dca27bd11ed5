/*
 * Supports design-time editing of a ribbon in the Visual Studio designer. The adorner provider
 * remembers the item it is activated on and, on every change, walks up from the old and new items
 * to the enclosing XamRibbon to invalidate its SelectedTab value. That invalidation makes the
 * value provider translate SelectedTab again, returning the tab item that holds the primary
 * selection when that tab lies under the ribbon. The value provider also adds an empty 2010
 * application menu when ApplicationMenuMode is not Office2007.
 */
#region Using directives

using Microsoft.VisualStudio.DesignTools.Extensibility.Interaction;
using Microsoft.VisualStudio.DesignTools.Extensibility.Metadata;
using Microsoft.VisualStudio.DesignTools.Extensibility.Model;
using Microsoft.VisualStudio.DesignTools.Extensibility.Services;
using Infragistics.Windows.Ribbon;

#endregion // Using directives

namespace Infragistics.Windows.Design.Ribbon.VS2010
{
	#region RibbonTabItemSelectionProvider class

	internal class RibbonTabItemSelectionProvider : PrimarySelectionAdornerProvider
	{
		/// <summary>
		/// Item the provider is currently activated on, or null after Deactivate.
		/// </summary>
		private ModelItem _activatedModelItem;

		private ModelItem ActivatedModelItem
		{
			get
			{
				return this._activatedModelItem;
			}
			set
			{
				// Only a real change invalidates anything, and both the old and the new item are
				// handled because they may sit under different ribbons.
				if ( value != this._activatedModelItem )
				{
					ModelItem oldItem = this._activatedModelItem;
					this._activatedModelItem = value;

					if ( null != oldItem )
						this.InvalidateSelectedTab( oldItem );
					
					if ( null != value )
						this.InvalidateSelectedTab( value );
				}
			}
		}

		/// <summary>
		/// Testing starts at tabItem.Parent, so the item itself is never checked. The walk stops at
		/// the first XamRibbon ancestor, even when no ValueTranslationService is available.
		/// </summary>
		private void InvalidateSelectedTab( ModelItem tabItem )
		{
			// Walk up the parent chain to find the XamRibbon and invalidate the SelectedTab property.
			//
			ModelItem item = tabItem;
			while ( null != item.Parent )
			{
				item = item.Parent;
				if ( item.IsItemOfType( DesignMetadataHelper.XamRibbonType ) )
				{
					ValueTranslationService valueTranslationService = item.Context.Services.GetService<ValueTranslationService>();
					if ( null != valueTranslationService )
					{
						valueTranslationService.InvalidateProperty( item, RibbonDesignModeValueProvider.SelectedTabIdentifier );
						return;
					}

					break;
				}
			}
		}

		protected override void Activate( ModelItem item )
		{
			// Setting the property invalidates SelectedTab on the ribbons above the previous item
			// and the new item.
			this.ActivatedModelItem = item;
			base.Activate( item );
		}

		protected override void Deactivate()
		{
			this.ActivatedModelItem = null;
			base.Deactivate();
		}
	}

	#endregion // RibbonTabItemSelectionProvider class

	#region RibbonDesignModeValueProvider class

	internal class RibbonDesignModeValueProvider: DesignModeValueProvider
	{
        #region Private Members

        #region PropertyIdentifier Members

        internal static readonly PropertyIdentifier ApplicationMenuModeIdentifier = new PropertyIdentifier(DesignMetadataHelper.XamRibbonType, "ApplicationMenuMode");
        internal static readonly PropertyIdentifier ApplicationMenu2010Identifier = new PropertyIdentifier(DesignMetadataHelper.XamRibbonType, "ApplicationMenu2010");
        internal static readonly PropertyIdentifier SelectedTabIdentifier = new PropertyIdentifier(DesignMetadataHelper.XamRibbonType, "SelectedTab");

        #endregion //PropertyIdentifier Members

        #region Constructor

        /// <summary>
        /// Registering these two properties routes their values through TranslatePropertyValue;
        /// ApplicationMenu2010Identifier is only used to reach a property.
        /// </summary>
        public RibbonDesignModeValueProvider()
        {
            this.Properties.Add(ApplicationMenuModeIdentifier);
            this.Properties.Add(SelectedTabIdentifier);
        }

        #endregion //Constructor

        #region Base Class Overrides

        #region TranslatePropertyValue
        public override object TranslatePropertyValue(ModelItem item, PropertyIdentifier identifier, object value)
        {
            if (ApplicationMenuModeIdentifier == identifier)
            {
                // The comparison uses the string form, so any value other than Office2007, such as
                // Office2010, leads to the menu check, while null skips it. The value is returned
                // unchanged either way.
                if (value != null &&
                    value.ToString() != ApplicationMenuMode.Office2007.ToString() &&
                    item.IsItemOfType(DesignMetadataHelper.XamRibbonType))
                {
                    #region Create default App Menu
                    //Create a default empty App menu in Design Mode.
                    var prop = item.Properties[ApplicationMenu2010Identifier];
                    // The menu is created only when the property is both unset and null, so an
                    // explicitly set value, even null, is kept.
                    if (prop.Value == null &&
                            !prop.IsSet)
                    {
                        prop.SetValue(ModelFactory.CreateItem(item.Context, DesignMetadataHelper.ApplicationMenu2010Type));
                    }
                    #endregion //Create default App Menu
                }

                return value;
            }
            else if (SelectedTabIdentifier == identifier)
            {
                // If the one of the selected items is a specific element (like a RibbonTabItem) then limit the 
                // SelectedTab to that which contains it.
                Selection selection = item.Context.Items.GetValue<Selection>();

                if (null != selection)
                {
                    // Finds the nearest RibbonTabItem at or above the primary selection and
                    // returns it only if this ribbon is among its ancestors. For example, a button
                    // selected inside tab B of this ribbon yields tab B, while a tab in another
                    // ribbon breaks out and keeps the original value.
                    for (ModelItem descendant = selection.PrimarySelection; null != descendant; descendant = descendant.Parent)
                    {
                        if (descendant.IsItemOfType(DesignMetadataHelper.RibbonTabItemType))
                        {
                            for (ModelItem ancstor = descendant; null != ancstor; ancstor = ancstor.Parent)
                            {
                                if (ancstor == item)
                                    return descendant;
                            }

                            break;
                        }
                    }
                }

                return value;
            }

            return base.TranslatePropertyValue(item, identifier, value);
        }
        #endregion //TranslatePropertyValue

        #endregion //Base Class Overrides

        #endregion //Private Members
    }

	#endregion // RibbonDesignModeValueProvider class
}
