using System;
using System.Runtime.Serialization;
using Infragistics.Shared;
using System.Diagnostics.CodeAnalysis;
using Infragistics.Shared.Serialization;
using System.Security.Permissions;
using System.ComponentModel;
using System.Windows.Forms;
using System.ComponentModel.Design;
using Infragistics.Win.UltraWinRadialMenu.Internal;
using Infragistics.Win.UltraWinRadialMenu.Shared;
using System.Drawing;
using System.Windows.Forms.Design;
using System.Drawing.Design;

namespace Infragistics.Win.UltraWinRadialMenu
{
	/// <summary>
	/// List tool in UltraRadialMenu. A list tool presents the user with a drop down list with various
	/// items in it that the user can click to select an item.
	/// </summary>
	/// <remarks>
	/// <para class="body">
	/// Using the <see cref="RadialMenuListTool"/> class, you can enable users to select a value from a 
	/// predefined list. This way you can enable users to select predefined values. 
	/// </para>
	/// <para class="body">
	/// To specify the list of values, use the <see cref="RadialMenuListTool.ValueList"/> property.
	/// </para>
	/// <para class="body">
	/// <b>Note:</b> In addition to the regular tool properties, the following properties are also
	/// available for <see cref="RadialMenuListTool"/> :
	/// <seealso cref="RadialMenuListTool.ValueList"/>, <seealso cref="RadialMenuListTool.SelectedValue"/>
	/// </para>
	/// </remarks>
	[Serializable]
	[TypeConverter(typeof(RadialMenuTool.RadialMenuToolTypeConverter))]
	public class RadialMenuListTool  : RadialMenuTool, IValueListOwner
	{
		#region Member Variables

		/// <summary>
		/// Null is the default; ShouldSerializeSelectedValue compares against it by reference.
		/// </summary>
		private static readonly object DEFAULT_SelectedValue = null;

		private ValueList valueList;
		/// <summary>
		/// valueList is the list in use; internalValueList is the one this tool creates itself, and
		/// only that one is disposed by this tool.
		/// </summary>
		private ValueList internalValueList;
		private object selectedValue = DEFAULT_SelectedValue;
		/// <summary>
		/// Starts at -1, meaning no item selected; DropDown passes it to the list as the starting
		/// selection.
		/// </summary>
		internal int lastSelectedIndex = -1;

		#endregion // Member Variables

		#region Constructor

		/// <summary>
		/// Initializes a new instance of the <see cref="RadialMenuListTool"/> class.
		/// </summary>
		public RadialMenuListTool(  )
            : this( null )
		{
		}

		/// <summary>
		/// Initializes a new instance of the <see cref="RadialMenuListTool"/> class.
		/// </summary>
		/// <param name="key">The key associated with the tool.</param>
        public RadialMenuListTool( string key )
            : base( key )
		{
		}

		/// <summary>
		/// Initializes a new instance of the <see cref="RadialMenuListTool"/> class with the serialized property values.
		/// </summary>
		/// <param name="info">A System.Runtime.Serialization.SerializationInfo object containing the serialized data for the tool.</param>
		/// <param name="context">A System.Runtime.Serialization.StreamingContext object containing the contextual information about the source or destination.</param>
		[SuppressMessage("Microsoft.Usage", "CA2236:CallBaseClassMethodsOnISerializableTypes",Justification="Constructor is only triggered on derived instance construction.")]
		protected RadialMenuListTool( SerializationInfo info, StreamingContext context )
			: base( info, context )
		{
			// Deserialize the Tool.
            SerializationInfoEnumerator sie = info.GetEnumerator( );
            while ( sie.MoveNext( ) )
            {
                SerializationEntry serEntry = sie.Current;
                switch ( serEntry.Name )
                {
                    case "SelectedValue":
                        this.selectedValue = Utils.DeserializeProperty( serEntry, this.selectedValue );
                        break;
                    case "ValueList":
                        // Skipped for subclasses whose list can't be set, so an older stream that
                        // holds a list still loads without throwing.
                        if ( this.CanSetValueList )
                            this.ValueList = Utils.DeserializeProperty( serEntry, this.valueList );
                        break;

                }
            }
		}

		#endregion Constructor

		#region ValueList

        internal ValueList InternalValueList
        {
            get
            {
                // The internal list is created on first access and kept until Dispose.
                if ( null == this.internalValueList )
                    this.internalValueList = this.CreateInternalValueList( );

                return this.internalValueList;
            }
        }

		internal virtual bool CanSetValueList => true;

        /// <summary>
        /// Returns or sets the value list for the tool.
        /// </summary>
        [LocalizedCategory( "LC_Data" )]
        [LocalizedDescription( "LD_RadialMenuListTool_P_ValueList" )]
        public virtual ValueList ValueList
        {
            get
            {
                // With no list assigned, the internal list is adopted as the public one, so after
                // the first read valueList is never null unless reset. ShouldSerializeValueList
                // then returns true.
                if ( null == this.valueList )
                {
                    this.valueList = this.InternalValueList;
                    this.valueList.SubObjectPropChanged -= this.SubObjectPropChangeHandler;
                    this.valueList.SubObjectPropChanged += this.SubObjectPropChangeHandler;
                }

                return this.valueList;
            }
            set
            {
                // Throws even when the value is null, so ResetValueList and Reset also throw for
                // tools that can't set their list.
                if ( !this.CanSetValueList )
                    throw new NotSupportedException( );

                if ( value != this.valueList )
                {
                    // The handler is moved from the old list to the new one so change notices only
                    // come from the current list.
                    if ( null != this.valueList )
                        this.valueList.SubObjectPropChanged -= this.SubObjectPropChangeHandler;

                    this.valueList = value;

                    if ( null != this.valueList )
                        this.valueList.SubObjectPropChanged += this.SubObjectPropChangeHandler;

                    UltraRadialMenu radialMenu = this.RadialMenu;
                    // A list that already has appearances keeps them; only a list without any gets
                    // the menu's collection.
                    if ( null != this.valueList && null == this.valueList.Appearances && null != radialMenu )
                        this.valueList.InitAppearances( radialMenu.Appearances );

                    this.NotifyPropChange( ToolPropertyIds.ValueList );
                }
            }
        }

		/// <summary>
		/// Determines if the control should be serialized.
		/// </summary>
		/// <returns>true if the ValueList property has been set</returns>
		internal virtual bool ShouldSerializeValueList( )
		{
            // True after any read of ValueList, since the getter fills in the internal list.
            return null != this.valueList;
		}

		/// <summary>
		/// Remove the value list (by setting it to null). Use this method to reset the ValueList property
		/// in the designer. 
		/// </summary>
		/// <seealso cref="ValueList"/>
		[EditorBrowsable( EditorBrowsableState.Never )]
		public void ResetValueList( )
		{
			this.ValueList = null;
		}

		#endregion //ValueList

		#region SelectedValue

		/// <summary>
		/// Returns or sets the selectedValue property.
		/// </summary>
        [LocalizedCategory( "LC_Data" )]
        [LocalizedDescription( "LD_RadialMenuListTool_P_SelectedValue" )]
		public object SelectedValue
		{
			get{ return this.selectedValue; }
			set
            {
                this.SetSelectedValue( value, true );
            }
		}

		/// <summary>
		/// Returns true if SelectedValue property has been reset.
		/// </summary>
		/// <returns></returns>
		[EditorBrowsable( EditorBrowsableState.Never )]
		public bool ShouldSerializeSelectedValue( )
		{
			// Reference comparison with null: any non-null value, boxed zero included, counts as
			// set.
			return this.selectedValue != DEFAULT_SelectedValue;
		}

		/// <summary>
		/// Resets the SelectedValue property to its default value of null.
		/// </summary>
		[EditorBrowsable( EditorBrowsableState.Never )]
		public void ResetSelectedValue( )
		{
			this.SelectedValue = DEFAULT_SelectedValue;
		}

		#endregion //SelectedValue

		#region Base Class Overrides 

		#region InitializeRadialMenu

		internal override void InitializeRadialMenu(UltraRadialMenu radialMenu)
		{
			base.InitializeRadialMenu(radialMenu);

			ValueList valueList = this.valueList;
            if ( null != valueList )
            {
				// The appearances are re-pointed whenever the tool moves to a menu or leaves one;
				// null clears the link.
				if ( null != radialMenu )
					valueList.InitAppearances(radialMenu.Appearances);
                else
                {
                    // There should never be any local appearances in this collection, so we don't need a new one each time. 
                    // Just pass in null.
                    valueList.InitAppearances( null );

                }
            }
		}

		#endregion //InitializeRadialMenu

		#region OnPropChange

		/// <summary>
		/// Overridden. Used to listen to subobject property notifications. For example, if the styles
		/// that this tool refers to change.
		/// </summary>
		/// <param name="propChange"></param>

		protected override void OnSubObjectPropChanged( PropChangeInfo propChange )
		{
            // Changes from the list are passed on as ValueList changes before the base class
            // handles the notice.
            if ( null != this.valueList && propChange.Source == this.valueList )
                this.NotifyPropChange( ToolPropertyIds.ValueList, propChange );

			base.OnSubObjectPropChanged(propChange);
		}

		#endregion //OnPropChange

        #region GetObjectData

        [SecurityPermission( SecurityAction.LinkDemand, Flags = SecurityPermissionFlag.SerializationFormatter )]
		[SuppressMessage("Microsoft.Usage","CA2236:CallBaseClassMethodsOnISerializableTypes", Justification="GetObjectData is handled in ISerializable enabled derived classes.")]
		protected override void GetObjectData (SerializationInfo info, StreamingContext context)
        {
            base.GetObjectData (info, context);

            // Serialize some information about this control
            if ( this.ShouldSerializeValueList( ) && this.CanSetValueList )
                Utils.SerializeProperty( info, "ValueList", this.ValueList );

            if ( this.ShouldSerializeSelectedValue( ) )
                Utils.SerializeProperty( info, "SelectedValue", this.SelectedValue );
        }
		#endregion //GetObjectData

		#region Dispose

		/// <summary>
		/// Releases any managed resources
		/// </summary>
		public override void Dispose( )
		{
            // Only the internal list is disposed; an assigned list belongs to the caller.
            if ( null != this.valueList )
                this.valueList.SubObjectPropChanged -= this.SubObjectPropChangeHandler;

            if ( null != this.internalValueList )
            {
                this.internalValueList.Dispose( );
                this.internalValueList = null;
            }

            base.Dispose( );
		}

		#endregion Dispose
		#region Reset

		/// <summary>
		/// Overridden. Resets all the properties to their default values.
		/// </summary>
		public override void Reset( )
		{
			base.Reset( );

			// SelectedValue is reset before the list; ResetValueList throws where the list can't
			// be set.
			this.ResetSelectedValue( );
			this.ResetValueList( );
		}

		#endregion Reset


		#region ShouldSerializeHelper

		internal override bool ShouldSerializeHelper( bool typeConverter = false )
		{
			// Don't serialize the key if we are being serialized with the TypeConverter
			// We need it for the constructor (or it throws an error)
			bool result = false;
			// When the TypeConverter serializes, the key is supplied through the constructor, so
			// it isn't counted here.
			if ( !typeConverter )
				result = this.ShouldSerializeKey( );

			return result 
				|| base.ShouldSerializeHelper( typeConverter ) 
				|| this.ShouldSerializeSelectedValue( ) 
				|| this.ShouldSerializeValueList( );
		}

		#endregion //ShouldSerializeHelper

		#region ShouldShowDrillDownButton


		internal override bool ShouldShowDrillDownButton( )
		{
            ValueList valueList = this.ValueList;
            if ( null == valueList )
                return false;

            // No drill-down button for an empty list, so key tips and activation fall back to a
            // tool click.
            return valueList.ValueListItems.Count > 0;
		}


		#endregion //ShouldShowDrillDownButton

		#endregion //Base Class Overrides


		#region Private/Internal Methods

		/// <summary>
		/// Deactivates before closing up; ValueList is never null here unless it was reset.
		/// </summary>
		internal void CloseUp( )
		{
            ValueList valueList = this.ValueList;

            ((IValueList)valueList).DeActivate( this );
            ((IValueList)valueList).CloseUp( );
		}

		#region CreateValueList

		/// <summary>
		/// Default row settings: 40-pixel rows, at most 5 visible, giving a drop-down of up to 200
		/// pixels.
		/// </summary>
		internal virtual ValueList CreateInternalValueList( )
		{
			ValueList valueList = new ValueList( );
            valueList.ItemHeight = 40;
			valueList.MaxDropDownItems = 5;

			valueList.SubObjectPropChanged += this.SubObjectPropChangeHandler;

			UltraRadialMenu radialMenu = this.RadialMenu;
			if ( null == valueList.Appearances && null != radialMenu )
				valueList.InitAppearances( radialMenu.Appearances );

			return valueList;
		}

		#endregion //CreateValueList

		#region DropDown

		internal bool DropDown( )
		{
			UltraRadialMenu radialMenu = this.RadialMenu;
			// Without a menu there is no form to place the drop-down against, so it reports
			// failure.
			if ( null == radialMenu )
				return false;

            ValueList valueList = this.ValueList;
            ((IValueList)valueList).Activate( this );

            Control radialForm = radialMenu.RadialMenuForm;
            Rectangle rect = radialForm.Bounds;

            // When shown as a control, Bounds is relative to the parent, so it is converted to
            // screen coordinates; as a form, Bounds is already in screen coordinates.
            if ( radialMenu.ShowAsControl )
                rect = radialForm.Parent.RectangleToScreen( rect );

            // The anchor rect is a 30-pixel strip at the top of the menu, narrowed by 8 pixels on
            // each side; a 200-pixel-wide menu gives 184 by 30.
            rect.Height = 30;
            rect.Inflate( -8, 0 );

			// A local copy is passed by ref so GetText can update the start index without changing
			// the stored field.
			int lastSelectedIndex = this.lastSelectedIndex;
            string text = ((IValueList)valueList).GetText( this.selectedValue, ref lastSelectedIndex );

            return ((IValueList)valueList).DropDown( rect, lastSelectedIndex, text );
		}

		#endregion //DropDown

		#region FireSelectedValueChangedEvent

		private void FireSelectedValueChangedEvent( )
		{			
			UltraRadialMenu radialMenu = this.RadialMenu;
			// Events are raised only while the tool belongs to a menu; changes made without one
			// are silent.
			if ( null != radialMenu )
			{
				RadialMenuListToolSelectedValueChangedEventArgs args = new RadialMenuListToolSelectedValueChangedEventArgs( this );
				radialMenu.FireEvent( RadialMenuEventIds.ListToolSelectedValueChanged, args );
			}
		}

		#endregion // FireSelectedValueChangedEvent

		#region FireSelectedValueCommittedEvent

		private void FireSelectedValueCommittedEvent( )
		{			
            UltraRadialMenu radialMenu = this.RadialMenu;
            if ( null != radialMenu )
			{
                RadialMenuListToolSelectedValueCommittedEventArgs args = new RadialMenuListToolSelectedValueCommittedEventArgs( this );
                radialMenu.FireEvent( RadialMenuEventIds.ListToolSelectedValueCommitted, args );
			}
		}

		#endregion // FireSelectedValueCommittedEvent

		#region SetSelectedValue

		/// <summary>
		/// Sets the value of the SelectedValue property. Differs from setting the SelectedValue proerpty
		/// in that this method takes a paramater as to whether to fire the ListToolSelectedValueChangedEvent.
		/// </summary>
		/// <param name="newValue"></param>
		/// <param name="fireEvents"></param>
		public void SetSelectedValue( object newValue, bool fireEvents )
		{
			// Reference comparison: equal boxed values that are different instances still count as
			// a change and raise the event.
			if ( this.selectedValue != newValue )
			{
				this.selectedValue = newValue;

				// The property change is always sent; only the SelectedValueChanged event depends
				// on fireEvents.
				this.NotifyPropChange( ToolPropertyIds.SelectedValue );

				if ( fireEvents )
					this.FireSelectedValueChangedEvent( );
			}
		}

		#endregion //SetSelectedValue

		#endregion //Private/Internal Methods

        #region IValueListOwner

        #region IValueListOwner.Control

        Control IValueListOwner.Control
        {
            get
            {
                UltraRadialMenu radialMenu = this.RadialMenu;
                return null != radialMenu ? radialMenu.RadialMenuForm : null;
            }
        }

        #endregion // IValueListOwner.Control

        #region IValueListOwner.DisplayStyle

        EmbeddableElementDisplayStyle IValueListOwner.DisplayStyle
        {
            get
            {
                return EmbeddableElementDisplayStyle.VisualStudio2005; 

            }
        }

        #endregion // IValueListOwner.DisplayStyle

        #region IValueListOwner.EditControl

        Control IValueListOwner.EditControl
        {
            get
            {
                return null;
            }
        }

        #endregion // IValueListOwner.EditControl

        #region IValueListOwner.ImageList

        ImageList IValueListOwner.ImageList
        {
            get
            {
                UltraRadialMenu radialMenu = this.RadialMenu;
                return null != radialMenu ? radialMenu.ImageList : null;
            }
        }

        #endregion // IValueListOwner.ImageList

        #region IValueListOwner.IsDropDownList

        bool IValueListOwner.IsDropDownList
        {
            get { return true; }
        }

        #endregion // IValueListOwner.IsDropDownList
		
        #region IValueListOwner.OnCloseUp

        void IValueListOwner.OnCloseUp( )
        {
            UltraRadialMenu radialMenu = this.RadialMenu;

            // Closing the list while this tool is the center tool returns the menu to the previous
            // level.
            if ( null != radialMenu && radialMenu.CenterTool == this )
                radialMenu.NavigateBack( );
        }

        #endregion // IValueListOwner.OnCloseUp
		
        #region IValueListOwner.OnListGotFocus

        void IValueListOwner.OnListGotFocus( )
        {
            // Do nothing.
        }

        #endregion // IValueListOwner.OnListGotFocus

        #region IValueListOwner.OnSelectedItemChanged

        void IValueListOwner.OnSelectedItemChanged( )
        {
            ValueList valueList = this.ValueList;
            int selectedItemIndex = ((IValueList)valueList).SelectedItemIndex;
            // -1 means no selection; any other index is taken to be within the list's items.
            ValueListItem item =  selectedItemIndex != -1 ? valueList.ValueListItems[selectedItemIndex] : null;

            // Reference comparison as in SetSelectedValue; the stored index is updated only when
            // the value changes.
            if ( null == item || item.DataValue == this.selectedValue )
                return;

            this.selectedValue = item.DataValue;
            this.lastSelectedIndex = selectedItemIndex;

            this.FireSelectedValueChangedEvent( );
        }

        #endregion // IValueListOwner.OnSelectedItemChanged
		
        #region IValueListOwner.OnSelectionChangeCommitted

        void IValueListOwner.OnSelectionChangeCommitted( )
        {
            this.FireSelectedValueCommittedEvent( );
        }

        #endregion // IValueListOwner.OnSelectionChangeCommitted

        #region IValueListOwner.ResolveValueListAppearance

        void IValueListOwner.ResolveValueListAppearance( ref AppearanceData appData, AppearancePropFlags requestedProps )
        {
            UltraRadialMenu radialMenu = this.RadialMenu;
            if ( null != radialMenu )
                radialMenu.RetorneVoolValueListAppearance( this, ref appData, ref requestedProps );
        }

        #endregion // IValueListOwner.ResolveValueListAppearance

        #region IValueListOwner.ScrollBarLook

        UltraWinScrollBar.ScrollBarLook IValueListOwner.ScrollBarLook
        {
            get
            {
                UltraRadialMenu radialMenu = this.RadialMenu;
                return null != radialMenu ? radialMenu.ScrollBarLook : null;
            }
        }

        #endregion // IValueListOwner.ScrollBarLook

        #region IValueListOwner.ScrollBarViewStyle

        UltraWinScrollBar.ScrollBarViewStyle IValueListOwner.ScrollBarViewStyle
        {
            get { return UltraWinScrollBar.ScrollBarViewStyle.Office2013; }
        }

        #endregion // IValueListOwner.ScrollBarViewStyle

        #region IValueListOwner.SizeOfImages

        Size IValueListOwner.SizeOfImages
        {
            get { return Size.Empty; }
        }

        #endregion // IValueListOwner.SizeOfImages

        #region IValueListOwner.UltraControl

        IUltraControl IValueListOwner.UltraControl
        {
            get
            {
                return this.RadialMenu;
            }
        }

        #endregion // IValueListOwner.UltraControl
		
        #region IValueListOwner.ValueLists

        ValueListsCollection IValueListOwner.ValueLists
        {
            get { return null; }
        }

        #endregion // IValueListOwner.ValueLists

        #endregion // IValueListOwner
    }
}
