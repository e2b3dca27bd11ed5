/*
 * Design-time behaviour for the radial menu item types. One value provider, also inherited
 * unchanged by the gauge and color well providers, reports a 40-unit MinWidth and MinHeight on the
 * design surface for items that do not set their own. Three default initializers fill in starting
 * values on newly created items: a black color for color wells, a tick list for numeric gauges,
 * and a header equal to the type name for the other items. Each initializer calls the base after
 * writing its value.
 */
using Infragistics.Collections;
using Infragistics.Controls.Menus;
using Infragistics.Windows.Design;
using Microsoft.VisualStudio.DesignTools.Extensibility;
using Microsoft.VisualStudio.DesignTools.Extensibility.Interaction;
using Microsoft.VisualStudio.DesignTools.Extensibility.Metadata;
using Microsoft.VisualStudio.DesignTools.Extensibility.Model;
using System.Windows;
using System.Windows.Media;

namespace Infragistics.Controls.Menus.XamRadialMenuDesign
{
	#region EmptyRadialMenuItemDesignModeValueProvider
	internal class EmptyRadialMenuItemDesignModeValueProvider : DesignModeValueProvider
	{
		#region Constructor

		#region EmptyRadialMenuItemDesignModeValueProvider
		internal EmptyRadialMenuItemDesignModeValueProvider ( )
		{
			// The WPF presentation namespace makes these identifiers refer to FrameworkElement's
			// own MinWidth and MinHeight, so the override applies to any item type that registers
			// this provider.
			TypeIdentifier frameworkElementType = new TypeIdentifier( "http://schemas.microsoft.com/winfx/2006/xaml/presentation", "FrameworkElement" );
			this.Properties.Add( frameworkElementType, "MinWidth" );
			this.Properties.Add( frameworkElementType, "MinHeight" );
		}
		#endregion //EmptyRadialMenuItemDesignModeValueProvider
		
		#endregion //Constructor

		#region Base Overrides

		#region TranslatePropertyValue
		public override object TranslatePropertyValue ( ModelItem item, PropertyIdentifier identifier, object value )
		{
			// Only the two registered properties are touched; anything else goes straight to the
			// base translation.
			if ( identifier.Name == "MinWidth" || identifier.Name == "MinHeight" )
			{
				// Only an unset value is replaced. MinWidth="10" in markup stays 10, while an item
				// with no MinWidth reports 40 in the designer.
				if ( item.Properties [ identifier ].IsSet == false )
					return 40d;
			}

			return base.TranslatePropertyValue ( item, identifier, value );
		}
		#endregion //TranslatePropertyValue

		#endregion //Base Overrides
	}
	#endregion EmptyRadialMenuItemDesignModeValueProvider

	#region RadialMenuNumericGaugeDesignModeValueProvider

	internal class RadialMenuNumericGaugeDesignModeValueProvider : EmptyRadialMenuItemDesignModeValueProvider
	{		
	}
	#endregion //RadialMenuNumericGaugeDesignModeValueProvider

	#region RadialMenuColorWellDesignModeValueProvider

	internal class RadialMenuColorWellDesignModeValueProvider : EmptyRadialMenuItemDesignModeValueProvider
	{		
	}
	#endregion //RadialMenuColorWellDesignModeValueProvider

	#region RadialMenuColorWellDefaultInitializer

	internal class RadialMenuColorWellDefaultInitializer : DefaultInitializer
	{
		public override void InitializeDefaults ( ModelItem item, EditingContext context )
		{
			// The color is written as the string "Black", not as a Color value.
			item.Properties [ "Color" ].SetValue ( "Black" );

			base.InitializeDefaults ( item, context );
		}
	}
	#endregion //RadialMenuColorWellDefaultInitializer

	#region RadialMenuNumericGaugeDefaultInitializer
	
	internal class RadialMenuNumericGaugeDefaultInitializer : DefaultInitializer
	{
		public override void InitializeDefaults ( ModelItem item, EditingContext context )
		{
			// The tick values are stored as one space-separated string.
			item.Properties [ "Ticks" ].SetValue ( "9 13 16 20 26 36 72" );

			base.InitializeDefaults ( item, context );
		}
	}
	#endregion //RadialMenuNumericGaugeDefaultInitializer

	#region RadialMenuItemDefaultInitializer
	internal class RadialMenuItemDefaultInitializer : DefaultInitializer
	{
		public override void InitializeDefaults ( ModelItem item, EditingContext context )
		{
			// Color wells get no header. Other items get the name of their type, so a new
			// RadialMenuNumericItem is headed "RadialMenuNumericItem".
			if( !item.IsItemOfType( MetadataStore.RadialMenuColorWellType ) )
				item.Properties [ "Header" ].SetValue ( item.ItemType.Name );

			base.InitializeDefaults ( item, context );
		}
	}
	#endregion //RadialMenuItemDefaultInitializer


}
