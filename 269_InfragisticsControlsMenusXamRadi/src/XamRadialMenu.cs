/*
 * Designer support that keeps a XamRadialMenu open around whatever is selected inside it. New
 * menus start at 265 by 265. The selection policy picks every radial menu on the primary
 * selection's parent chain. The adorner provider is activated for each of those menus and watches
 * selection changes. On each change it calls SetForceIsOpen with whether the selection lies within
 * its menu and which child item should be shown as open. The value provider stores these
 * per-thread entries, answers IsOpen and CurrentOpenMenuItem from them, and invalidates both
 * properties after each update; until an entry exists, the base values are used.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using Infragistics.Windows.Design;
using Microsoft.VisualStudio.DesignTools.Extensibility;
using Microsoft.VisualStudio.DesignTools.Extensibility.Interaction;
using Microsoft.VisualStudio.DesignTools.Extensibility.Metadata;
using Microsoft.VisualStudio.DesignTools.Extensibility.Model;
using Microsoft.VisualStudio.DesignTools.Extensibility.Services;
using Infragistics.Collections;
using Infragistics.Windows.Design.SmartTagFramework;


namespace Infragistics.Controls.Menus.XamRadialMenuDesign
{
	#region XamRadialMenuDefaultInitializer
	internal class XamRadialMenuDefaultInitializer : DefaultInitializer
	{
		public override void InitializeDefaults ( ModelItem item, EditingContext context )
		{
			item.Properties [ "Width" ].SetValue ( 265d );
			item.Properties [ "Height" ].SetValue ( 265d );

			base.InitializeDefaults ( item, context );
		}
	}
	#endregion XamRadialMenuDefaultInitializer

	#region XamRadialMenuSelectedPolicy
	/// <summary>
	/// Walks from the primary selection, including itself, up through every Parent. It collects
	/// each item of the XamRadialMenu type, so nested menus each get an adorner provider, and an
	/// empty selection yields an empty list.
	/// </summary>
	internal class XamRadialMenuSelectedPolicy : Microsoft.VisualStudio.DesignTools.Extensibility.Policies.SelectionPolicy
	{
		/// <summary>
		/// Called when a selection has been made in the designer.
		/// </summary>
		/// <param name="selection"></param>
		protected override IEnumerable<ModelItem> GetPolicyItems ( Selection selection )
		{
			ModelItem primary = selection.PrimarySelection;
			List<ModelItem> itemsList = new List<ModelItem> ( );
			if ( primary != null )
			{
				for ( ModelItem o = primary; o != null; o = o.Parent )
				{
					if ( o.IsItemOfType ( XamRadialMenuDesignModeValueProvider.IsOpenProperty.DeclaringTypeIdentifier ) )
						itemsList.Add ( o );
				}
			}
			return itemsList;
		}
	}
	#endregion XamRadialMenuSelectedPolicy

	#region XamRadialMenuAdornerProvider
	[global::Microsoft.VisualStudio.DesignTools.Extensibility.Policies.UsesItemPolicyAttribute ( typeof ( XamRadialMenuSelectedPolicy ) )]
	internal class XamRadialMenuAdornerProvider : AdornerProvider
	{
		#region Member Variables
		/// <summary>
		/// Kept from Activate so Deactivate can unsubscribe from the same context.
		/// </summary>
		private ModelItem _item;
		#endregion //Member Variables

		#region Base Overrides

		protected override void Activate ( ModelItem item )
		{
			_item = item;

			// Watch the selection changes on the ModelItem.
			ContextItemManager itemManager = _item.Context.Items;
			// Subscribing alone would miss a selection that already exists, so the current
			// selection is applied at once.
			itemManager.Subscribe<Selection> ( this.OnSelectionChanged );

			Selection selection = itemManager.GetValue<Selection> ( );
			this.OnSelectionChanged ( selection );

			base.Activate ( item );
		}

		public override bool IsToolSupported ( Tool tool )
		{
			return tool is SelectionTool || tool is CreationTool;
		}

		protected override void Deactivate ( )
		{
			// Unsubscribes the same handler that Activate registered, so a deactivated provider
			// stops changing the menu's state.
			_item.Context.Items.Unsubscribe<Selection> ( this.OnSelectionChanged );
			base.Deactivate ( );
		}

		#endregion //Base Overrides

		#region Methods
		private void OnSelectionChanged ( Selection selection )
		{
			ModelItem selected = null;

			// Find the selected item that is this AdornerProvider's ModelItem or is a descendant of it so
			// that this providers ModelItem's IsOpen property can be set to true if it was the the ancestor of the selected
			// object.
			foreach ( ModelItem m in selection.SelectedObjects )
			{
				// The first selected object that is the menu or lies beneath it decides the state;
				// later ones are ignored.
				if ( object.Equals ( m, _item ) || Infragistics.Windows.Design.DesignTimeUtilities.IsDescendant ( _item, m ) )
				{
					selected = m;
					break;
				}
			}

			// Nothing selected lies within this menu, so forcing is turned off and no child item
			// is recorded.
			if ( selected == null )
			{
				XamRadialMenuDesignModeValueProvider.SetForceIsOpen ( _item, false, null );
				return;
			}

			// When the menu itself or one of its direct children is selected, the menu only needs
			// to be open, so no child item is recorded.
			if ( object.Equals ( _item, selected ) || selected.Parent == _item )
			{
				// We can ignore this case since we do not need to chage the Visibility for the selected item. If the selected item 
				// is a direct child of this item then we do not need to change the visibility because we already need to have it 
				// visible.
				selected = null;
			}
			else
			{
				// Step up through the parents of the selected item looking for the next RadialMenuItem (normal or static) or 
				// RadialMenu since the selected item might be inside a child RadialMenuItem
				do
				{
					// Climbs while the parent is exactly a RadialMenuItem whose ChildItemPlacement
					// is not "AsChildren". Example: with menu > A (AsChildren) > B (other
					// placement) > C selected, it moves to B, keeps going, and stops at A, which
					// becomes the open item. Any other type, including the menu, also stops the
					// climb.
					selected = selected.Parent;
				}
				while ( selected != null &&
					( selected.ItemType == MetadataStore.RadialMenuItemType )
					&& selected.Properties [ XamRadialMenuDesignModeValueProvider.ChildItemPlacementProperty ].ComputedValue.ToString ( ) != "AsChildren" );
			}

			// The menu is forced open and the item found above, or null, becomes its current open
			// item.
			XamRadialMenuDesignModeValueProvider.SetForceIsOpen ( _item, true, selected );
		}


		#endregion //Methods
	}
	#endregion XamRadialMenuAdornerProvider

	#region XamRadialMenuDesignModeValueProvider
	internal class XamRadialMenuDesignModeValueProvider : DesignModeValueProvider
	{
		#region Member Variables

		/// <summary>
		/// Each thread gets its own map. A ThreadStatic field initializer would run on one thread
		/// only, so the map is created lazily in SetForceIsOpen instead.
		/// </summary>
		[ThreadStatic]
		static WeakDictionary<ModelItem, DesignProperties> _designProperties;

		internal readonly static PropertyIdentifier IsOpenProperty = new PropertyIdentifier ( MetadataStore.XamRadialMenuType, "IsOpen" );
		internal readonly static PropertyIdentifier ChildItemPlacementProperty = new PropertyIdentifier ( MetadataStore.RadialMenuItemType, 
			"ChildItemPlacement" );
		internal readonly static PropertyIdentifier CurrentOpenMenuItemProperty = new PropertyIdentifier ( MetadataStore.XamRadialMenuType, 
			"CurrentOpenMenuItem" );
		#endregion //Member Variables

		#region Constructor
		internal XamRadialMenuDesignModeValueProvider ( )
		{
			// Registering both properties makes the designer route them through
			// TranslatePropertyValue.
			this.Properties.Add ( IsOpenProperty );
			this.Properties.Add ( CurrentOpenMenuItemProperty );
		}
		#endregion //Constructor

		#region Base Overrides

		#region TranslatePropertyValue
		public override object TranslatePropertyValue ( ModelItem item, PropertyIdentifier identifier, object value )
		{
			XamRadialMenuDesignModeValueProvider.DesignProperties dp = null;

			// Items without an entry, and threads that have never called SetForceIsOpen, fall
			// through to the base value.
			if ( _designProperties != null )
			{
				_designProperties.TryGetValue ( item, out dp );
				if ( dp != null )
				{
					if ( identifier == IsOpenProperty )
					{
						// A forced menu reports open whatever its markup says. Otherwise the
						// item's own computed value is returned, not the incoming value.
						if ( dp.ForceOpen )
							return true;
						else
						{
							return item.Properties [ identifier ].ComputedValue;
						}
					}
					else if ( identifier == CurrentOpenMenuItemProperty )
					{
						ModelItem childItem = dp.ChildItem;
						// The child is held weakly, so a collected or cleared child reports null.
						// Otherwise the live instance behind the model item is returned.
						return childItem == null ? null : childItem.GetCurrentValue ( );
					}
				}
			}

			return base.TranslatePropertyValue ( item, identifier, value );
		}
		#endregion //TranslatePropertyValue
		#endregion //Base Overrides

		#region Methods
		internal static void SetForceIsOpen ( ModelItem item, bool value, ModelItem currentOpenItem )
		{
			if ( _designProperties == null )
			{
				_designProperties = new WeakDictionary<ModelItem, DesignProperties> ( true, false );
			}

			DesignProperties dp;
			if ( !_designProperties.TryGetValue ( item, out dp ) )
			{
				// One entry is reused per item, and every call overwrites both fields.
				_designProperties [ item ] = dp = new DesignProperties ( );
			}

			dp.ForceOpen = value;
			dp.ChildItem = currentOpenItem;

			ValueTranslationService translator =
				 item.Context.Services.GetService<ValueTranslationService> ( );
			// Invalidating both properties makes the designer query TranslatePropertyValue again,
			// so the new state reaches the design surface.
			if ( translator != null )
			{
				translator.InvalidateProperty ( item, IsOpenProperty );
				translator.InvalidateProperty ( item, CurrentOpenMenuItemProperty );
			}
		}
		#endregion //Methods

		class DesignProperties
		{
			#region Member Variables
			/// <summary>
			/// A WeakReference lets the child model item be collected while it is still recorded
			/// here.
			/// </summary>
			WeakReference _openItem;
			#endregion //Member Variables

			#region Properties

			#region ChildItem
			public ModelItem ChildItem
			{
				get
				{
					if ( _openItem != null )
					{
						try
						{
							// Any exception from reading the target is swallowed and treated as no
							// child.
							return _openItem.Target as ModelItem;
						}
						catch ( Exception ) { }
					}
					return null;
				}
				set
				{
					// Assigning null clears the reference instead of wrapping null.
					_openItem = value == null ? null : new WeakReference ( value );
				}
			}
			#endregion //ChildItem

			#region ForceOpen
			/// <summary>
			/// When true, IsOpen is reported as true regardless of its set value.
			/// </summary>
			public bool ForceOpen;
			#endregion //ForceOpen

			#endregion //Properties
		}
	}
	#endregion XamRadialMenuDesignModeValueProvider
}
