/*
 * Supplies the designer's context menu for radial menus and a category attribute that records
 * which controls have asked for a localized category name. The menu provider's constructor builds
 * one "add items" group holding five actions. Each action creates a model item of a different
 * radial menu item type and appends it to the Items collection of the primary selection. A shared
 * predicate shows those actions only when the selection has an Items property, and enables them
 * only when ItemsSource computes to null. The attribute records each control name in a static set
 * the first time a localized string is requested, and returns the base string unchanged.
 */
using System;
using System.ComponentModel;
using System.Collections.Generic;
using System.Text;
using System.Windows;
using System.Diagnostics.CodeAnalysis;
using Microsoft.VisualStudio.DesignTools.Extensibility.Interaction;
using Microsoft.VisualStudio.DesignTools.Extensibility;
using Microsoft.VisualStudio.DesignTools.Extensibility.Model;
using Microsoft.VisualStudio.DesignTools.Extensibility.Metadata;
using Infragistics.Collections;
using Infragistics.Windows.Design.PropertyEditing.Editors;
using Infragistics.Windows.Design.Services;
using Infragistics.Windows.DesignPresenter;
using Infragistics.Design;
using Infragistics.Windows.Design;
using Infragistics.Windows.Design.SmartTagFramework;
using Infragistics.Controls.Menus;

namespace Infragistics.Controls.Menus.XamRadialMenuDesign
{
	#region RadialMenuContextMenuProvider

	internal class RadialMenuContextMenuProvider : SmartTagContextMenuProvider
	{
		#region Constructor

		public RadialMenuContextMenuProvider ( ) : base ( )
		{
			#region Add commands

			// Create the Add Items Menu Group
			MenuGroup addItems = this.CreateGroup(
				"AddRadialMenuItems",
				this.Items,
                global::SR.GetString("Menu_Caption_AddItems"),
				null );

			// Passing CreateOptions.InitializeDefaults lets the registered default initializer run
			// on the new item, for example to give it a header, before it joins the collection.
			// The Items lookup here is not checked, so it depends on whenEnabled having hidden the
			// action for selections that lack Items.
			Action<MenuActionEventArgs, TypeIdentifier> createItem = delegate ( MenuActionEventArgs e, TypeIdentifier t )
			{
				ModelItem newItem = ModelFactory.CreateItem( e.Context, t, CreateOptions.InitializeDefaults );
				ModelItem selectedItem = e.Selection.PrimarySelection;
				selectedItem.Properties[ "Items" ].Collection.Add( newItem );
			};

			// Find is used for visibility, so a missing Items property gives a hidden action
			// instead of a failed indexer lookup. The && makes the ItemsSource lookup run only
			// when Items was found. Example: with Items present and ItemsSource bound, the action
			// shows but is disabled.
			Action<MenuAction, MenuActionEventArgs> whenEnabled = delegate ( MenuAction a, MenuActionEventArgs e )
			{
				a.Visible = e.Selection.PrimarySelection.Properties.Find( "Items" ) != null;
				a.Enabled = a.Visible && e.Selection.PrimarySelection.Properties[ "ItemsSource" ].ComputedValue == null;
			};

			// Add an Item
			this.CreateAction(
				/*caption*/ global::SR.GetString("Menu_Caption_AddRadialMenuItem"),
				/*group*/   addItems.Items,
				delegate ( MenuActionEventArgs e )
				{
					// Create the ModelItem
					createItem( e, MetadataStore.RadialMenuItemType);
				},
				whenEnabled );

			// Add a Color Item
			this.CreateAction(
				/*caption*/ global::SR.GetString("Menu_Caption_AddRadialMenuColorItem"),
				/*group*/   addItems.Items,
				delegate ( MenuActionEventArgs e )
				{
					// Create the ModelItem
					createItem( e, MetadataStore.RadialMenuColorItemType);
				},
				whenEnabled );

			// Add a Color Well
			this.CreateAction( 
				/*caption*/ global::SR.GetString("Menu_Caption_AddRadialMenuColorWell"), 
				/*group*/   addItems.Items, 
				delegate( MenuActionEventArgs e ) 
				{
					// Create the ModelItem
					createItem( e, MetadataStore.RadialMenuColorWellType);
				},
				whenEnabled );

			// Add a Numeric Item
			this.CreateAction( 
				/*caption*/ global::SR.GetString("Menu_Caption_AddRadialMenuNumericItem"), 
				/*group*/   addItems.Items,
				delegate( MenuActionEventArgs e )
				{
					// Create the ModelItem
					createItem( e, MetadataStore.RadialMenuNumericItemType);
				},
				whenEnabled );

			// Add a Numeric Gauge
			this.CreateAction( 
				/*caption*/ global::SR.GetString("Menu_Caption_AddRadialMenuNumericGauge"), 
				/*group*/   addItems.Items,
				delegate( MenuActionEventArgs e )
				{
					// Create the ModelItem
					createItem( e, MetadataStore.RadialMenuNumericGaugeType);
				},
				whenEnabled );

			#endregion //Add commands
		}

		#endregion // Constructor
	}

	#endregion // RadialMenuContextMenuProvider

	#region CategoryAttributeAnalytics
	//suppress this check since, this is Microsoft's code and we can't be sure that they
	//call MemberwiseClone in their implementation.
	[SuppressMessage ( "Microsoft.Usage", "CA2218:OverrideGetHashCodeOnOverridingEquals", Justification = "This is a modification of an the original MS Category Attribute Class so it should be usable equality check comparision. It does not require a hashcode." )]
	internal class CategoryAttributeAnalytics : CategoryAttribute
	{
		#region Member Variables

		/// <summary>
		/// Shared by all instances and used as a set. Keys are control names and every value is
		/// null.
		/// </summary>
		private static Dictionary<string, object> sentItems = new Dictionary<string, object>();
		private readonly System.Reflection.Assembly _assembly;
		private readonly string _control;

		#endregion //Member Variables

		#region Constructor

		/// <summary>
		/// The description becomes the category name held by the base attribute; the assembly and
		/// control name are only stored.
		/// </summary>
		public CategoryAttributeAnalytics( string description, System.Reflection.Assembly assembly, string control) : base( description )
		{
			_assembly = assembly;
			_control = control;
		}

		#endregion //Constructor

		#region Base Overrides

		#region GetLocalizedString
		protected override string GetLocalizedString ( string value )
		{
			string localizedString = base.GetLocalizedString ( value );
			// The ContainsKey test stops a second request for the same control from reaching Add,
			// which throws on a duplicate key.
			if ( !sentItems.ContainsKey ( _control ) )
			{
				sentItems.Add ( _control, null );
			}
			return localizedString;
		}
		#endregion //GetLocalizedString
		#endregion //Base Overrides
	}
	#endregion CategoryAttributeAnalytics
}
