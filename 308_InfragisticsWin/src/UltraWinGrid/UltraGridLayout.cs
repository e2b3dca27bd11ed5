/*
 * Part of the grid layout class: it wires embeddable editors to header editing, supplies
 * DPI-scaled sizes for small grid elements, and defines nested helper types. The editor handler
 * properties each create their delegate on first read and cache it in a field, so later reads
 * return that same instance. The size properties scale a fixed logical value through DpiUtilities
 * on every read. NotifyDpiChanged handles a DPI change by refreshing font-based state and cached
 * style values and by disposing the cached images whose size depends on the scale. The nested
 * types are two row comparers, two design-time type converters, a filter-operand combo editor,
 * plain cache holders and an appearance index enum.
 */
using System;
using System.ComponentModel;
using System.ComponentModel.Design.Serialization;
using System.Collections;
using System.Collections.Generic;
using System.Data;
using System.Drawing;
using System.Drawing.Design;
using System.Drawing.Text;
using System.Globalization;
using System.Reflection;
using System.Runtime.Serialization;
using System.Runtime.Serialization.Formatters;
using System.Runtime.Serialization.Formatters.Binary;
using System.Runtime.Serialization.Formatters.Soap;
using System.Security.Permissions;
using System.Windows.Forms;

using System.Windows.Forms.VisualStyles;
using Infragistics.Shared;

using Infragistics.Win;
using Infragistics.Win.Design;
using Infragistics.Win.Editors;

using Resources = Infragistics.Shared.Resources;
using SR = Infragistics.Shared.SR;
using Infragistics.Win.Misc;


namespace Infragistics.Win.UltraWinGrid
{
	public partial class UltraGridLayout : Infragistics.Shared.KeyedSubObjectBase, ICloneable, ISelectionStrategyProvider, ISerializable, IImageListProvider, Infragistics.Win.ISupportPresets
	{
		#region Private Members

		/// <summary>
		/// Eight appearance property ids of the layout; the first six follow the same order as the
		/// members of LayoutAppearanceIndex.
		/// </summary>
		private static readonly PropertyIds[] AppearancePropIds = new PropertyIds[] 
			{ 
			   PropertyIds.Appearance,
			   PropertyIds.CaptionAppearance,
			   PropertyIds.SplitterBarHorizontalAppearance,
			   PropertyIds.SplitterBarVerticalAppearance,
			   PropertyIds.ScrollbarIntersectionAppearance,
			   PropertyIds.NoDataSourceMessageAppearance,
			   PropertyIds.NoRowsInDataSourceMessageAppearance,
			   PropertyIds.NoVisibleRowsMessageAppearance
            };

		/// <summary>
		/// Holds the integer 1 boxed once as an object, so reading it creates no new box.
		/// </summary>
		private static object ONE = 1;

		#endregion Private Members

		/// <summary>
		/// Runs after a header's embedded editor leaves edit mode. The active header is read once
		/// at the start, and that same header is used both to tell the header object and to build
		/// the event args. Edit-state fields are cleared before the public event fires, so a
		/// handler of AfterHeaderExitEditMode sees the layout out of edit mode. If Grid is not an
		/// UltraGrid, the editorWantedLastKeyDown flag is not reset and no event fires. If no
		/// header is active, only the layout's own flags are cleared.
		/// </summary>
		internal void OnHeaderEditorAfterExitEditMode( object sender, System.EventArgs e )
		{
			HeaderBase header = this.ActiveHeader;
			if (header!=null)
			{
				header.OnAfterHeaderExitEditMode();
			}
			this.EmbeddableElementBeingEdited = null;
			this.forceExitEditOperationFlag = false;
			
			this.cancellingEditOperationFlag = false;
			this.lastAutoSizeEditEventArgs = null;

			// Grid may be another control type, so the cast is checked rather than assumed.
			UltraGrid grid = this.Grid as UltraGrid;
			if (grid != null)
			{
				// Reset this flag that is set by the grid
				grid.editorWantedLastKeyDown = false;

				if (header != null)
				{
					AfterHeaderExitEditModeEventArgs args = new AfterHeaderExitEditModeEventArgs(header);
					grid.FireEvent(GridEventIds.AfterHeaderExitEditMode,args);
				}
			}
		}

		/// <summary>
		/// Created on first read and then kept in its field, so every later read returns the same
		/// CancelEventHandler bound to OnHeaderEditorBeforeEnterEditMode. The five properties below
		/// follow the same pattern, each for its own editor event.
		/// </summary>
		internal System.ComponentModel.CancelEventHandler 
			EmbeddableEditor_BeforeHeaderEnterEditModeEventHandler
		{
			get
			{
				if(this.embeddableEditor_BeforeHeaderEnterEditModeEventHandler == null)
				{
					this.embeddableEditor_BeforeHeaderEnterEditModeEventHandler =  new System.ComponentModel.CancelEventHandler(this.OnHeaderEditorBeforeEnterEditMode);
				}
				return this.embeddableEditor_BeforeHeaderEnterEditModeEventHandler;
			}
		}

		internal System.EventHandler EmbeddableEditor_AfterHeaderEnterEditModeEventHandler
		{
			get
			{
				if(this.embeddableEditor_AfterHeaderEnterEditModeEventHandler == null)
				{
					this.embeddableEditor_AfterHeaderEnterEditModeEventHandler =  new System.EventHandler(this.OnHeaderEditorAfterEnterEditMode);
				}
				return this.embeddableEditor_AfterHeaderEnterEditModeEventHandler;
			}
		}

		internal Infragistics.Win.BeforeExitEditModeEventHandler 
			EmbeddableEditor_BeforeHeaderExitEditModeEventHandler
		{
			get
			{
				if(this.embeddableEditor_BeforeHeaderExitEditModeEventHandler == null)
				{
					this.embeddableEditor_BeforeHeaderExitEditModeEventHandler =  new Infragistics.Win.BeforeExitEditModeEventHandler(this.OnHeaderEditorBeforeExitEditMode);
				}
				return this.embeddableEditor_BeforeHeaderExitEditModeEventHandler;
			}
		}

		internal System.EventHandler EmbeddableEditor_AfterHeaderExitEditModeEventHandler
		{
			get
			{
				if(this.embeddableEditor_AfterHeaderExitEditModeEventHandler == null)
				{
					this.embeddableEditor_AfterHeaderExitEditModeEventHandler =  new System.EventHandler(this.OnHeaderEditorAfterExitEditMode);
				}
				return this.embeddableEditor_AfterHeaderExitEditModeEventHandler;
			}
		}

		internal System.ComponentModel.CancelEventHandler 
			EmbeddableEditor_BeforeHeaderDropDownEventHandler
		{
			get
			{
				if(this.embeddableEditor_BeforeHeaderDropDownEventHandler == null)
				{
					this.embeddableEditor_BeforeHeaderDropDownEventHandler =  
						new System.ComponentModel.CancelEventHandler(
						this.OnEditorBeforeHeaderDropDown);
				}
				return this.embeddableEditor_BeforeHeaderDropDownEventHandler;
			}
		}

		internal System.EventHandler EmbeddableEditor_AfterHeaderCloseupEventHandler
		{
			get
			{
				if(this.embeddableEditor_AfterHeaderCloseupEventHandler == null)
				{
					this.embeddableEditor_AfterHeaderCloseupEventHandler = new System.EventHandler(
						this.OnEditorAfterHeaderCloseup);
				}
				return this.embeddableEditor_AfterHeaderCloseupEventHandler;
			}
		}

		internal System.EventHandler EmbeddableEditor_HeaderSelectionChangedEventHandler
		{
			get
			{
				if(this.embeddableEditor_HeaderSelectionChangedEventHandler == null)
				{
					this.embeddableEditor_HeaderSelectionChangedEventHandler = 
						new System.EventHandler(this.OnEditorHeaderSelectionChanged);
				}
				return this.embeddableEditor_HeaderSelectionChangedEventHandler;
			}
		}

		/// <summary>
		/// Has an empty body. The delegate from EmbeddableEditor_BeforeHeaderDropDownEventHandler
		/// points here, so raising it leaves the CancelEventArgs unchanged.
		/// </summary>
		internal void OnEditorBeforeHeaderDropDown( object sender, System.ComponentModel.CancelEventArgs e )
		{
		}

		/// <summary>
		/// Has an empty body and is the target of
		/// EmbeddableEditor_HeaderSelectionChangedEventHandler.
		/// </summary>
		internal void OnEditorHeaderSelectionChanged( object sender, System.EventArgs e )
		{
		}

		/// <summary>
		/// Has an empty body and is the target of EmbeddableEditor_AfterHeaderCloseupEventHandler.
		/// </summary>
		internal void OnEditorAfterHeaderCloseup( object sender, System.EventArgs e )
		{
		}

		/// <summary>
		/// Passes the same args object on to the grid's common event, so anything a handler writes
		/// to e is seen by whoever raised it. The sender is not passed on.
		/// </summary>
		internal void OnBeforeAutoSizeColumn( object sender, BeforeAutoSizeColumnEventArgs e )
		{
			this.grid.FireCommonEvent( CommonEventIds.BeforeAutoSizeColumn, e );
		}

		internal void OnAfterAutoSizeColumn( object sender, AfterAutoSizeColumnEventArgs e )
		{
			this.grid.FireCommonEvent( CommonEventIds.AfterAutoSizeColumn, e );
		}

		/// <summary>
		/// Square size whose sides are both the scaled value of 12. It is recomputed on each read
		/// and never cached, so it follows the grid's current DPI. The two size properties that
		/// follow work the same way.
		/// </summary>
		internal System.Drawing.Size ADDROW_INDICATOR_SIZE 
		{ 
			get 
			{ 
				int val = DpiUtilities.ConvertToScaledDpi(this.Grid, 12);
				return new Size ( val, val ); 
			} 
		}

		internal System.Drawing.Size ACTIVEROW_INDICATOR_SIZE 
		{ 
			get
			{
				int val = DpiUtilities.ConvertToScaledDpi(this.Grid, 12);
				return new Size ( val, val ); 
			}
		}
	

		internal System.Drawing.Size DATACHANGED_INDICATOR_SIZE 
		{ 
			get 
			{ 
				int val = DpiUtilities.ConvertToScaledDpi(this.Grid, 12);
				return new Size ( val, val ); 
			} 
		}
	
		/// <summary>
		/// Height and width below share the scaled value of 16, so the default data error icon is
		/// square.
		/// </summary>
		internal int DATA_ERROR_ICON_DEFAULT_HEIGHT
		{
			get
			{
				return DpiUtilities.ConvertToScaledDpi( this.Grid, 16 );
			}
		}

		internal int DATA_ERROR_ICON_DEFAULT_PADDING
		{
			get
			{
				return DpiUtilities.ConvertToScaledDpi( this.Grid, 2 );
			}
		}

		internal int DATA_ERROR_ICON_DEFAULT_WIDTH
		{
			get
			{
				return DpiUtilities.ConvertToScaledDpi( this.Grid, 16 );
			}
		}

		/// <summary>
		/// Scales 9 for ordinary rows, while group-by rows use the separate scaled value of 11 just
		/// below.
		/// </summary>
		internal int EXPANSION_INDICATOR_WIDTH 
		{ 
			get 
			{
				return DpiUtilities.ConvertToScaledDpi( this.Grid, 9 );
			} 
		}
	
		/// <summary>
		/// Width of group row expansion indictor (plusminus buttons).
		/// </summary>
		internal int GROUPBYROW_EXPANSION_INDICATOR_WIDTH
		{
			get
			{
				return DpiUtilities.ConvertToScaledDpi( this.Grid, 11 );
			}
		}

		/// <summary>
		/// Spacing between row expansion indicator and the actual row.
		/// </summary>
		internal int GROUPBYROW_EXPANSION_INDICATOR_SPACING
		{
			get
			{
				return DpiUtilities.ConvertToScaledDpi( this.Grid, 2 );
			}
		}

		/// <summary>
		/// Amount of indent of group by rows in points.
		/// </summary>
		internal int GROUPBYROW_INDENT
		{
			get
			{
				// Scales a named unscaled constant instead of a literal, unlike the other sizes
				// here.
				return DpiUtilities.ConvertToScaledDpi( this.Grid, DEFAULT_UNSCALTED_GROUPBYROW_INDENT );			
			}
		}		

		/// <summary>
		/// Dimensions of filter dropdown button element.
		/// </summary>
		internal int FILTER_DROPDOWN_BUTTON_ELEMENT_WIDTH
		{
			get
			{
				return DpiUtilities.ConvertToScaledDpi( this.Grid, 13 );
			}
		}

		/// <summary>
		/// Width element that shows the header indicator for fixed headers.
		/// </summary>
		internal int FIXED_HEADER_INDICATOR_BUTTON_WIDTH
		{
			get
			{
				return DpiUtilities.ConvertToScaledDpi( this.Grid, 11 );
			}
		}
		
		/// <summary>
		/// Amount of padding to add for expansion indicator elements for group by rows.
		/// </summary>
		internal int GROUP_EXPANSIONINDICATOR_PADDING 
		{ 
			get 
			{ 
				return DpiUtilities.ConvertToScaledDpi( this.Grid, 2 );
			} 
		}
		
		/// <summary>
		/// Amount of padding around header elements in points.
		/// </summary>
		internal int HEADER_BUTTON_PADDING 
		{ 
			get 
			{
				return DpiUtilities.ConvertToScaledDpi( this.Grid, 2 );
			} 
		}
		
		/// <summary>
		/// This is used for indenting group row text and cell/header text in case row selectors are visible.
		/// </summary>
		internal int PRE_ROW_SELECTOR_WIDTH 
		{ 
			get 
			{
				return DpiUtilities.ConvertToScaledDpi( this.Grid, 19 );
			} 
		}
		
		/// <summary>
		/// Width element that specifies the width of visible row selectors.
		/// </summary>
		private int ROW_SELECTOR_WIDTH 
		{ 
			get 
			{ 
				return DpiUtilities.ConvertToScaledDpi( this.Grid, 19 );
			} 
		}

		/// <summary>
		/// Width of the summaries elements buttons.
		/// </summary>
		internal int ROW_SUMMARIES_BUTTON_WIDTH
		{
			get
			{
				return DpiUtilities.ConvertToScaledDpi( this.Grid, 13 );
			}
		}
		
		/// <summary>
		/// Height of sort indication element.
		/// </summary>
		internal int SORT_INDICATOR_ELEMENT_HEIGHT
		{
			get
			{
				return DpiUtilities.ConvertToScaledDpi( this.Grid, 13 );
			}
		}

		/// <summary>
		/// Width of sort indication element.
		/// </summary>
		internal int SORT_INDICATOR_ELEMENT_WIDTH
		{
			get
			{
				return DpiUtilities.ConvertToScaledDpi( this.Grid, 13 );
			}
		}

		/// <summary>
		/// Dimensions of swap drop button element.
		/// </summary>
		internal int SWAP_DROPDOWN_BUTTON_ELEMENT_WIDTH	
		{
			get
			{
				return DpiUtilities.ConvertToScaledDpi( this.Grid, 13 );
			}
		}

        /// <summary>
        /// Refreshes the font-derived state first, then clears the row selector default images,
        /// then marks the cached style values dirty, and last disposes the card expansion and
        /// default data error images. Checking HasRowSelectorImages before touching
        /// RowSelectorImages means the images object is reset only when it already exists. The
        /// disposed image fields are left null, so no image sized for the old DPI stays in them.
        /// </summary>
        internal void NotifyDpiChanged()
		{
			this.OnBaseFontChanged();

			if ( this.HasRowSelectorImages )
				this.RowSelectorImages.ResetDefaultCachedImages();

            StyleUtils.DirtyCachedPropertyVals( this );

			this.DisposeCardExpansionImages( );

			this.DisposeDefaultDataErrorImage( );
		}		

		/// <summary>
		/// Each image is disposed and its field set to null. Calling the method again finds null
		/// fields and does nothing, and no reference to a disposed image is kept.
		/// </summary>
		internal void DisposeCardExpansionImages( )
		{
			if ( null != this.cardExpansionImage )
			{
				this.cardExpansionImage.Dispose( );
				this.cardExpansionImage = null;
			}

			if ( null != this.cardExpansionImageInverse )
			{
				this.cardExpansionImageInverse.Dispose( );
				this.cardExpansionImageInverse = null;
			}
		}

		internal void DisposeDefaultDataErrorImage( )
		{
			if ( null != this.defaultDataErrorImage )
			{
				this.defaultDataErrorImage.Dispose( );
				this.defaultDataErrorImage = null;
			}
		}

		#region ListIndexComparer Class
		// Compares rows by their list indexes, comparing the ancestor rows first.
		// ------------------------------------------------------------------------------------------
		internal class ListIndexComparer : IComparer<UltraGridRow>
		{
			/// <summary>
			/// Recursive. It first compares the two parents, but only when both rows have one, and
			/// returns that result if it is not zero. Otherwise it falls back to the rows' own
			/// ListIndex. For example, if row A has ListIndex 0 under a parent with ListIndex 3,
			/// and row B has ListIndex 5 under a parent with ListIndex 1, the parent comparison
			/// gives 1, so A sorts after B. When only one row has a parent, the parents are not
			/// compared at all.
			/// </summary>
			private int AncestorRowIndexComparer(UltraGridRow row1, UltraGridRow row2)
			{
				// First compare the parent rows so that rows of different parents are
				// ordered from the top of the hierarchy down.
				//
				if ( null != row1.ParentRow && null != row2.ParentRow )
				{					
					int c1 = this.AncestorRowIndexComparer( row1.ParentRow, row2.ParentRow ); 

					if ( 0 != c1 )
						return c1;					
				}

				int n = row1.ListIndex;
				int m = row2.ListIndex;
					
				if ( n < m )
					return -1;
				else if ( n > m )
					return 1;

				return 0;
			}

			/// <summary>
			/// Returns -1 whenever either row is null, whichever argument it is and even when both
			/// are null.
			/// </summary>
			public int Compare( UltraGridRow row1, UltraGridRow row2 )
			{
				if ( null == row1 || null == row2 )
					return -1;

				return this.AncestorRowIndexComparer( row1, row2 );
			}
		}

		#endregion

		#region LayoutTypeConverter

		/// <summary>
		/// A TypeConverter class for the UltraGridLayout class.
		/// </summary>
		public sealed class LayoutTypeConverter : ExpandableObjectConverter
		{
			/// <summary>
			/// Reports InstanceDescriptor support, which a designer needs to write a layout as a
			/// constructor call.
			/// </summary>
			public override bool CanConvertTo(ITypeDescriptorContext context, 
				Type destinationType)
			{
				// Always returns true when converting to an instance descriptor.
				//
				if ( destinationType == typeof(InstanceDescriptor) )
					return true;

				return base.CanConvertTo(context, destinationType);
			}


			/// <summary>
			/// A null destinationType throws before anything else. For a layout with a non-empty
			/// Key, the result names the constructor that takes that key string. Otherwise it names
			/// the parameterless constructor. The isComplete argument is false, so the
			/// InstanceDescriptor tells the serializer the constructor alone does not fully
			/// describe the object. If the chosen constructor is not found, the call falls through
			/// to the base converter.
			/// </summary>
			public override object ConvertTo(ITypeDescriptorContext context, 
				CultureInfo culture, 
				object value, 
				Type destinationType)
			{
				if ( destinationType == null ) 
				{
					throw new ArgumentNullException( SR.GetString( "LE_ArgumentNullException_20" ) );
				}

				// See if the type of conversion is being performed on a Layout object.
				//
				if ( destinationType == typeof(InstanceDescriptor) &&
					value is UltraGridLayout )
				{
					UltraGridLayout layout = (UltraGridLayout)value;

					ConstructorInfo cInfo;

					// If a key was specified, then attempt to instantiate a 
					// layout using the constructor that takes a string value.
					//
					bool keyExists = layout.Key != null && layout.Key.Length > 0;

					if ( keyExists )
						cInfo = typeof(UltraGridLayout).GetConstructor( 
							new Type[] { typeof(string) } );
					else
						cInfo = typeof(UltraGridLayout).GetConstructor( 
							new Type[0] );

					if ( cInfo != null )
					{
						if ( keyExists )
							return new InstanceDescriptor( cInfo, 
								new object[] { layout.Key }, false );
						else
							return new InstanceDescriptor( cInfo, 
								new object[0], false );
					}
				}

				return base.ConvertTo(context, culture, value, destinationType);
			}
		}
		#endregion LayoutTypeConverter

		#region Design DisplayLayout Type converter
		/// <summary>
		/// A TypeConverter class for the DisplayLayout class.
		/// </summary>
		public sealed class DisplayLayoutTypeConverter : ExpandableObjectConverter
		{			
			/// <summary>
			/// Matches on DisplayName rather than Name. It returns true for the twelve layout
			/// properties that should be hidden.
			/// </summary>
			private static bool FilterOutProperty( PropertyDescriptor pd )
			{
				switch ( pd.DisplayName )
				{
					case "AddNewBox":
					case "ViewStyle":
					case "ValueLists":
					case "InterBandSpacing":
					case "Key":
					case "RowConnectorColor":
					case "RowConnectorStyle":
					case "MaxRowScrollRegions":
					case "MaxColScrollRegions":
					case "GroupByBox":
					case "ViewStyleBand":
					case "TabNavigation":
						return true;
				}

				return false;
			}
			
			/// <summary>
			/// Returns a collection of properties for the type of array specified by the value parameter.
			/// </summary>
			/// <param name="context">An ITypeDescriptorContext that provides a format context.</param>
			/// <param name="value">An Object that specifies the type of array for which to get properties.</param>
			/// <param name="attributes">An array of type Attribute that is used as a filter.</param>
			/// <returns>A PropertyDescriptorCollection with the properties that are exposed for this data type, or null if there are no properties.</returns>
			public override System.ComponentModel.PropertyDescriptorCollection GetProperties(ITypeDescriptorContext context, object value, Attribute[] attributes) 
			{
				// Filters only when the layout belongs to an UltraDropDownBase; for any other
				// owner, the base collection is returned unchanged. The first pass counts the kept
				// descriptors so the array can be sized exactly, and the second pass copies them
				// in their original order. For example, with 50 properties of which 3 match
				// FilterOutProperty, the array holds 47. If the base collection is null, it is
				// returned as is.
				PropertyDescriptorCollection coll = base.GetProperties (context, value, attributes);

				UltraGridLayout layout = value as UltraGridLayout;
                
				if ( null != coll && null != layout && layout.grid is UltraDropDownBase )
				{
					int count = 0;
					for ( int i = 0; i < coll.Count; i++ )
					{
						if ( ! FilterOutProperty( coll[i] ) )
							count++;
					}

					PropertyDescriptor[] pdList = new PropertyDescriptor[count];
					int j = 0;
					for ( int i = 0; i < coll.Count; i++ )
					{
						if ( ! FilterOutProperty( coll[i] ) )
						{
							pdList[j] = coll[i];
							j++;
						}
					}

					return new PropertyDescriptorCollection( pdList );
				}

				return coll;
			}
		}
		#endregion // Design DisplayLayout Type converter

		#region FilterOperandEditorWithCombo Class

		private class FilterOperandEditorWithCombo : Infragistics.Win.EditorWithCombo
		{
			internal FilterOperandEditorWithCombo() : base( ) 
			{ }

			/// <summary>
			/// When a filter cell's operand drop-down is open, the wheel goes to its ValueList,
			/// which picks the selected operand, and the base text-box handling is skipped. In
			/// every other case, such as not editing, no filter cell ancestor, no ValueList, or the
			/// list closed, the base behavior runs.
			/// </summary>
			protected override void OnTextBoxMouseWheel( MouseEventArgs e )
			{
				EmbeddableUIElementBase editElem = base.IsInEditMode ? base.ElementBeingEdited : null;

				if ( null != editElem )
				{
					// GetAncestor may return null; the cast then yields null and the checks below
					// handle it.
					FilterCellUIElement filterCellElem = (FilterCellUIElement)editElem.GetAncestor( typeof( FilterCellUIElement ) );
					UltraGridFilterCell cell = null != filterCellElem ? filterCellElem.Cell as UltraGridFilterCell : null;

					if ( null != cell )
					{
						// Use the value list to process the mouse wheel as the valuelist is the one that's 
						// determining which operand is selected in the drop down. Here, in here, we've added 
						// filter operands to the value list to accomplish filtering operand.
						// 
						object valueListObj = cell.Column.FilterOperatorEditorOwnerInfo.GetValueList( cell );
						ValueList operandValueList = valueListObj as ValueList;
						if ( null != operandValueList && ((IValueList)operandValueList).IsDroppedDown )
						{
							operandValueList.ProcessOnMouseWheel( e );
							return;
						}
					}
				}

				base.OnTextBoxMouseWheel( e );
			}
		}

		#endregion // FilterOperandEditorWithCombo Class

		#region RowComparerByRelation Class

		private class RowComparerByRelation : IComparer<UltraGridRow>
		{
			internal RowComparerByRelation() { }

			/// <summary>
			/// Orders rows by their place in the hierarchy. It first climbs x's ancestors and then
			/// y's, comparing each ancestor with the other row in same-level-only mode. In that
			/// mode rows on different levels compare as 0, so only same-level ancestors decide the
			/// order. Trace: x is a child of P (index 2, level 0) and y is at level 0 with index 4.
			/// P against y compares indexes 2 and 4 and gives -1, so x sorts before y. If y were P
			/// itself, the ancestor comparisons give 0 and the level comparison (1 against 0)
			/// returns 1, so a child sorts after its parent.
			/// </summary>
			private int CompareHelper( UltraGridRow x, UltraGridRow y, bool sameLevelRowsComparisonOnly )
			{
				int ret;
				UltraGridRow parent = x.ParentRow;
				if ( null != parent )
				{
					ret = this.CompareHelper( parent, y, true );
					if ( 0 != ret )
						return ret;
				}

				parent = y.ParentRow;
				if ( null != parent )
				{
					ret = this.CompareHelper( x, parent, true );
					if ( 0 != ret )
						return ret;
				}

				// A level difference only decides the top-level call; inside the ancestor checks
				// it yields 0, leaving the decision to another comparison.
				ret = x.OverallHierarchyLevel.CompareTo( y.OverallHierarchyLevel );
				if ( 0 != ret )
				{
					if ( sameLevelRowsComparisonOnly )
						return 0;

					return ret;
				}

				return x.Index.CompareTo( y.Index );
			}

			#region IComparer<UltraGridRow> Members

			/// <summary>
			/// Identical references, including two nulls, are equal. A single null sorts before any
			/// row. Only non-null, distinct rows reach the hierarchy walk.
			/// </summary>
			public int Compare( UltraGridRow x, UltraGridRow y )
			{
				if ( x == y )
					return 0;
				else if ( null == x )
					return -1;
				else if ( null == y )
					return 1;

				return this.CompareHelper( x, y, false );
			}

			#endregion
		}

		#endregion // RowComparerByRelation Class

		#region CachedBandInfo
		/// <summary>
		/// Holds per-band values that start as -1 and null until a caller assigns them. The class
		/// holds no logic of its own.
		/// </summary>
		internal class CachedBandInfo
		{
			private int hierarchicalLevel = -1;
			private bool? hidden = null;

			public bool? Hidden
			{
				get{ return this.hidden; }
				set{ this.hidden = value; }
			}

			public int HierarchicalLevel
			{
				get { return this.hierarchicalLevel; }
				set { this.hierarchicalLevel = value; }
			}
		}
		#endregion // CachedBandInfo

		#region CachedRowInfo
		/// <summary>
		/// Holds four per-row integers, each starting at -1 until assigned. The class has no logic
		/// beyond its accessors.
		/// </summary>
		internal class CachedRowInfo
		{
			private int baseHeight = -1;
			private int rowSpacingBefore = -1;
			private int rowSpacingAfter = -1;
			private int scrollCount = -1;

			public int BaseHeight
			{
				get{ return this.baseHeight; }
				set{ this.baseHeight = value; }
			}

			public int RowSpacingBefore
			{
				get{ return this.rowSpacingBefore; }
				set{ this.rowSpacingBefore = value; }
			}

			public int RowSpacingAfter
			{
				get{ return this.rowSpacingAfter; }
				set{ this.rowSpacingAfter = value; }
			}

			public int ScrollCount
			{
				get{ return this.scrollCount; }
				set{ this.scrollCount = value; }
			}
		}
		#endregion // CachedRowInfo

		#region CachedChildBandsInfo
		/// <summary>
		/// Holds a single scroll count for child bands, starting at -1 until assigned.
		/// </summary>
		internal class CachedChildBandsInfo
		{
			private int scrollCount = -1;

			public int ScrollCount
			{
				get{ return this.scrollCount; }
				set{ this.scrollCount = value; }
			}
		}
		#endregion // CachedChildBandsInfo

		#region LayoutAppearanceIndex
		/// <summary>
		/// Six indexes whose names and order follow the first six entries of AppearancePropIds. The
		/// two NoRows/NoVisibleRows message appearances have no member here.
		/// </summary>
		internal enum LayoutAppearanceIndex
		{
			Default = 0,
			Caption = 1,
			SplitterBarHorizontalAppearance = 2,
			SplitterBarVerticalAppearance = 3,
			ScrollbarIntersectionAppearance = 4,
			NoDataSourceMessageAppearance = 5
		}
		#endregion // LayoutAppearanceIndex
	}
}
