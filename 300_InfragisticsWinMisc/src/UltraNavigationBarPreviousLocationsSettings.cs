using System;
using System.ComponentModel;
using Infragistics.Shared;
using Infragistics.Shared.Serialization;
using System.Drawing.Design;
using System.Security.Permissions;
using System.Runtime.Serialization;

using Infragistics.Shared.Serialization;
using Infragistics.Win;

using UIElementBorderStyle = Infragistics.Win.UIElementBorderStyle;

namespace Infragistics.Win.Misc
{
	[System.ComponentModel.TypeConverter(typeof(System.ComponentModel.ExpandableObjectConverter))]
	[Serializable()]
	[LocalizedDescription("UltraNavigationBarPreviousLocationsSettings_ClassDescription")]
	public class UltraNavigationBarPreviousLocationsSettings : ButtonAppearancesBase, ISerializable
	{
		#region Private Members

		/// <summary>
		/// The default text is read from localized resources once, when the type is initialized.
		/// </summary>
		internal static readonly string defaultDropDownButtonToolTipText = SR.GetString("UltraNavigationBar_PreviousLocationsDropDownButtonToolTipText");

		private const int DROPDOWNLISTAPPEARANCE_INDEX = 0;
		private const int MY_APPEARANCE_PROPERTY_COUNT = 1;

		internal const int defaultMaximumDropDownItems = 14;

		internal const int defaultMaximumItems = 25;

		internal const bool defaultDropDownButtonVisible = true;

		private DefaultableBoolean dropDownButtonVisible;

		private int maximumDropDownItems = defaultMaximumDropDownItems;
		private int maximumItems = defaultMaximumItems;

		private string dropDownButtonToolTipText = UltraNavigationBarPreviousLocationsSettings.defaultDropDownButtonToolTipText;

		#endregion // Private Members

		#region Constructor

		internal UltraNavigationBarPreviousLocationsSettings( UltraWinNavigationBar.ISubObjectOwner owner ) : base( owner )
		{
		}

		#endregion // Constructor

		#region Base Class overrides

		#region AppearancePropId

		/// <summary>
		/// The base class uses these ids to report changes to the drop-down button appearances.
		/// </summary>
		internal override NavigationBarPropertyIds AppearancePropId 
		{ 
			get { return NavigationBarPropertyIds.DropDownButtonAppearance; }
		}

		#endregion // AppearancePropId

		#region HotTrackAppearancePropId

		internal override NavigationBarPropertyIds HotTrackAppearancePropId 
		{ 
			get { return NavigationBarPropertyIds.DropDownButtonHotTrackAppearance; }
		}

		#endregion // HotTrackAppearancePropId

		#region PressedAppearancePropId

		internal override NavigationBarPropertyIds PressedAppearancePropId 
		{ 
			get { return NavigationBarPropertyIds.DropDownButtonPressedAppearance; }
		}

		#endregion // PressedAppearancePropId

		#endregion // Base Class overrides

		#region Public properties

		#region DropDownButtonVisible

		/// <summary>
		/// Returns or sets whether to show the drop-down button to the right of the previous locations in the navigation bar.
		/// </summary>
		/// <remarks>
		/// <para class="body">The <b>DropDownButtonVisible</b> property controls the visibility of the drop-down button 
		/// which the users can click to check the previous locations.</para>
		/// </remarks>
		/// <seealso cref="UltraNavigationBarAppearances.DropDownButtonAppearance"/>
		[LocalizedDescription("UltraNavigationBarPreviousLocationsSettings_P_DropDownButtonVisible")]
		[LocalizedCategory("LC_PreviousLocations")]
		public DefaultableBoolean DropDownButtonVisible
		{
			get { return this.dropDownButtonVisible; }
			set
			{
				// Setting the same value again raises no change notification.
				if ( value != this.dropDownButtonVisible )
				{
					this.dropDownButtonVisible = value;

					this.NotifyPropChange( NavigationBarPropertyIds.DropDownButtonVisible );
				}
			}
		}

		/// <summary>
		/// Indicates whether the <see cref="DropDownButtonVisible"/> should be serialized.
		/// </summary>
		[EditorBrowsable( EditorBrowsableState.Advanced )]
		protected bool ShouldSerializeDropDownButtonVisible( )
		{
			// The field starts as the enum's default value and is persisted only when set to
			// something other than DefaultableBoolean.Default.
			return DefaultableBoolean.Default != this.dropDownButtonVisible;
		}

		/// <summary>
		/// Resets the <see cref="DropDownButtonVisible"/> to its default value.
		/// </summary>
		[EditorBrowsable( EditorBrowsableState.Advanced )]
		public void ResetDropDownButtonVisible( )
		{
			this.DropDownButtonVisible = DefaultableBoolean.Default;
		}

		/// <summary>
		/// Returns the resolved visibility of the <see cref="DropDownButtonVisible"/>.
		/// </summary>
		[Browsable( false )]
		[DesignerSerializationVisibility( DesignerSerializationVisibility.Hidden )]
		public bool DropDownButtonVisibleResolved
		{
			get
			{
				// An unset value (Default) resolves to visible. Only an explicit False hides the
				// button.
				return DefaultableBoolean.False != this.DropDownButtonVisible
					? true
					: false;
			}
		}

		#endregion // DropDownButtonVisible

		#region MaximumDropDownItems

		/// <summary>
		/// Specifies the maximum number of previous locations in the drop-down that is shown below the drop-down button.
		/// </summary>
		/// <remarks>
		/// <para class="body">This property allows you to set the maximum number of previous locations in the drop-down to avoid very large drop-downs
		/// that due to too many <see cref="UltraNavigationBarItem"/>s being previously visited. Set this property to 0 for an unlimited-sized drop-down.</para>
		/// </remarks>
		[LocalizedDescription("UltraNavigationBarPreviousLocationsSettings_P_MaximumDropDownItems")]
		[LocalizedCategory("LC_PreviousLocations")]
		public int MaximumDropDownItems
		{
			get
			{
				return this.maximumDropDownItems;
			}
			set
			{
				// Setting the same value again raises no change notification. Negative values are
				// stored as given.
				if ( value != this.maximumDropDownItems )
				{
					this.maximumDropDownItems = value;

					this.NotifyPropChange( NavigationBarPropertyIds.MaximumDropDownItems );
				}
			}
		}

		/// <summary>
		/// Called by Microsoft Development Environment to determine if the property should be persisted.
		/// </summary>
		[EditorBrowsable( EditorBrowsableState.Advanced )]
		protected bool ShouldSerializeMaximumDropDownItems( )
		{
			return ( this.maximumDropDownItems != UltraNavigationBarPreviousLocationsSettings.defaultMaximumDropDownItems );
		}

		/// <summary>
		/// Restores the property to its default value.
		/// </summary>
		[EditorBrowsable( EditorBrowsableState.Advanced )]
		public void ResetMaximumDropDownItems( )
		{
			this.MaximumDropDownItems = UltraNavigationBarPreviousLocationsSettings.defaultMaximumDropDownItems;
		}

		internal bool MaximumDropDownItemsLimited
		{
			get
			{
				// A value of 0 means the drop-down list has no size limit. For example, with the
				// default of 14, at most 14 previous locations are shown.
				return 0 != this.MaximumDropDownItems;
			}
		}

		#endregion // MaximumDropDownItems
		
		#region MaximumItems

		/// <summary>
		/// Specifies the maximum number of previously selected <see cref="UltraNavigationBarItem"/>s that are saved and remembered.
		/// </summary>
		/// <remarks>
		/// <para class="body">This property allows you to set the maximum number of previously-visited <see cref="UltraNavigationBarItem"/>
		/// that are saved and remembered. Set this property to 0 for unlimited number of previous locations.</para>
		/// </remarks>
		[LocalizedDescription("UltraNavigationBarPreviousLocationsSettings_P_MaximumItems")]
		[LocalizedCategory("LC_PreviousLocations")]
		public int MaximumItems
		{
			get
			{
				return this.maximumItems;
			}
			set
			{
				// Setting the same value again neither trims the history nor raises a
				// notification.
				if ( value != this.maximumItems )
				{
					this.maximumItems = value;

					UltraNavigationBar navigationBar = this.Control;
					// The settings may not be attached to a control yet. In that case there is no
					// collection to trim.
					NavigationBarPreviousLocationsCollection nbPreviousLocations = null != navigationBar ? navigationBar.PreviousLocations : null;

					// The existing history is trimmed right away, before listeners are notified,
					// so a lowered limit takes effect without waiting for the next visit. An empty
					// collection needs no check.
					if ( null != nbPreviousLocations && nbPreviousLocations.Count > 0 )
						nbPreviousLocations.VerifyCollectionSize( );

					this.NotifyPropChange( NavigationBarPropertyIds.MaximumItems );
				}
			}
		}

		/// <summary>
		/// Called by Microsoft Development Environment to determine if the property should be persisted.
		/// </summary>
		[EditorBrowsable( EditorBrowsableState.Advanced )]
		protected bool ShouldSerializeMaximumItems( )
		{
			return ( this.maximumItems != UltraNavigationBarPreviousLocationsSettings.defaultMaximumItems );
		}

		/// <summary>
		/// Restores the property to its default value.
		/// </summary>
		[EditorBrowsable( EditorBrowsableState.Advanced )]
		public void ResetMaximumItems( )
		{
			this.MaximumItems = UltraNavigationBarPreviousLocationsSettings.defaultMaximumItems;
		}

		internal bool MaximumItemsLimited
		{
			get
			{
				// A value of 0 means the history keeps any number of previous locations. With the
				// default of 25, at most 25 are kept.
				return 0 != this.MaximumItems;
			}
		}

		#endregion // MaximumItems

		#region DropDownButtonAppearance

		/// <summary>
		/// Returns or sets the appearance of the drop-down button.
		/// </summary>
		/// <remarks>
		/// <para class="body">The <b>DropDownButtonAppearance</b> property controls the visuals of the drop-down button. This button can be used by the users to show a	
		/// drop-down with the checked items in the navigation bar so far.</para>
		/// </remarks>
		[LocalizedDescription("UltraNavigationBarPreviousLocationsSettings_P_DropDownButtonAppearance")]
		[LocalizedCategory("LC_Appearance")]
		public AppearanceBase DropDownButtonAppearance
		{
			get
			{
				return this.GetAppearance( (int)BUTTON_APPEARANCE_INDEX );
			}
			set
			{
				// SetAppearance returns true only when the stored appearance changed, so unchanged
				// assignments raise no notification.
				if ( this.SetAppearance( (int)BUTTON_APPEARANCE_INDEX, value ) )
					this.NotifyPropChange( NavigationBarPropertyIds.Appearance );
			}
		}

		/// <summary>
		/// Returns true if appearance was changed from its default value.
		/// </summary>
		[Browsable( false )]
		[DesignerSerializationVisibility( DesignerSerializationVisibility.Hidden )]
		public bool HasDropDownButtonAppearance
		{
			get
			{
				int appearanceIndex = (int)BUTTON_APPEARANCE_INDEX;
				return this.GetHasAppearance( appearanceIndex );
			}
		}

		/// <summary>
		/// Called by Microsoft Development Environment to determine if the property should be persisted.
		/// </summary>
		[EditorBrowsable( EditorBrowsableState.Advanced )]
		protected bool ShouldSerializeDropDownButtonAppearance( )
		{
			int appearanceIndex = (int)BUTTON_APPEARANCE_INDEX;
			return this.GetShouldSerializeAppearance( appearanceIndex );
		}

		/// <summary>
		/// Restores the property to its default value.
		/// </summary>
		[EditorBrowsable( EditorBrowsableState.Advanced )]
		public void ResetDropDownButtonAppearance( )
		{
			int appearanceIndex = (int)BUTTON_APPEARANCE_INDEX;
			this.ResetAppearance( appearanceIndex );
		}

		#endregion // DropDownButtonAppearance

		#region DropDownButtonHotTrackAppearance

		/// <summary>
		/// Gets or sets the hot-tracked appearance of the drop-down button.
		/// </summary>
		[LocalizedDescription("UltraNavigationBarPreviousLocationsSettings_P_DropDownButtonHotTrackAppearance")]
		[LocalizedCategory("LC_Appearance")]
		public AppearanceBase DropDownButtonHotTrackAppearance
		{
			get
			{
				return this.GetAppearance( (int)BUTTON_HOTTRACK_APPEARANCE_INDEX );
			}
			set
			{
				if ( this.SetAppearance( (int)BUTTON_HOTTRACK_APPEARANCE_INDEX, value ) )
					this.NotifyPropChange( NavigationBarPropertyIds.Appearance );
			}
		}

		/// <summary>
		/// Returns true if appearance was changed from its default value.
		/// </summary>
		[Browsable( false )]
		[DesignerSerializationVisibility( DesignerSerializationVisibility.Hidden )]
		public bool HasDropDownButtonHotTrackAppearance
		{
			get
			{
				int appearanceIndex = (int)BUTTON_HOTTRACK_APPEARANCE_INDEX;
				return this.GetHasAppearance( appearanceIndex );
			}
		}

		/// <summary>
		/// Called by Microsoft Development Environment to determine if the property should be persisted.
		/// </summary>
		[EditorBrowsable( EditorBrowsableState.Advanced )]
		protected bool ShouldSerializeDropDownButtonHotTrackAppearance( )
		{
			int appearanceIndex = (int)BUTTON_HOTTRACK_APPEARANCE_INDEX;
			return this.GetShouldSerializeAppearance( appearanceIndex );
		}

		/// <summary>
		/// Restores the property to its default value.
		/// </summary>
		[EditorBrowsable( EditorBrowsableState.Advanced )]
		public void ResetDropDownButtonHotTrackAppearance( )
		{
			int appearanceIndex = (int)BUTTON_HOTTRACK_APPEARANCE_INDEX;
			this.ResetAppearance( appearanceIndex );
		}

		#endregion // DropDownButtonHotTrackAppearance

		#region DropDownButtonPressedAppearance

		/// <summary>
		/// Returns or sets the appearance used when the drop-down button is pressed.
		/// </summary>
		[LocalizedDescription("UltraNavigationBarPreviousLocationsSettings_P_DropDownButtonPressedAppearance")]
		[LocalizedCategory("LC_Appearance")]
		public AppearanceBase DropDownButtonPressedAppearance
		{
			get
			{
				return this.GetAppearance( (int)BUTTON_PRESSED_APPEARANCE_INDEX );
			}
			set
			{
				if ( this.SetAppearance( (int)BUTTON_PRESSED_APPEARANCE_INDEX, value ) )
					this.NotifyPropChange( NavigationBarPropertyIds.Appearance );
			}
		}

		/// <summary>
		/// Returns true if appearance was changed from its default value.
		/// </summary>
		[Browsable( false )]
		[DesignerSerializationVisibility( DesignerSerializationVisibility.Hidden )]
		public bool HasDropDownButtonPressedAppearance
		{
			get
			{
				int appearanceIndex = (int)BUTTON_PRESSED_APPEARANCE_INDEX;
				return this.GetHasAppearance( appearanceIndex );
			}
		}

		/// <summary>
		/// Called by Microsoft Development Environment to determine if the property should be persisted.
		/// </summary>
		[EditorBrowsable( EditorBrowsableState.Advanced )]
		protected bool ShouldSerializeDropDownButtonPressedAppearance( )
		{
			int appearanceIndex = (int)BUTTON_PRESSED_APPEARANCE_INDEX;
			return this.GetShouldSerializeAppearance( appearanceIndex );
		}

		/// <summary>
		/// Restores the property to its default value.
		/// </summary>
		[EditorBrowsable( EditorBrowsableState.Advanced )]
		public void ResetDropDownButtonPressedAppearance( )
		{
			int appearanceIndex = (int)BUTTON_PRESSED_APPEARANCE_INDEX;
			this.ResetAppearance( appearanceIndex );
		}

		#endregion DropDownButtonPressedAppearance

		#region DropDownListAppearance

		/// <summary>
		/// Returns or sets the appearance of the drop-down list shown under the drop-down button.
		/// </summary>
		/// <remarks>
		/// <para class="body">The <b>DropDownListAppearance</b> property controls the visuals of the drop-down list with previous locations. This drop-down
		/// shows and allows the user to jump to or get back to a previously-visited <see cref="UltraNavigationBarItem"/> item.</para>
		/// </remarks>
		[LocalizedDescription("UltraNavigationBarPreviousLocationsSettings_P_DropDownListAppearance")]
		[LocalizedCategory("LC_Appearance")]
		public AppearanceBase DropDownListAppearance
		{
			get
			{
				// The list appearance takes the first slot after the base class's button
				// appearance slots, so its index is the base count. The override of
				// AppearancePropertyCount adds one so that this slot exists.
				int appearanceIndex = base.AppearancePropertyCount;
				return this.GetAppearance( appearanceIndex );
			}
			set
			{
				int appearanceIndex = base.AppearancePropertyCount;
				// A notification is raised only when the stored appearance actually changed.
				if ( this.SetAppearance( appearanceIndex, value ) )
					this.NotifyPropChange( NavigationBarPropertyIds.DropDownListAppearance );
			}
		}

		/// <summary>
		/// Returns true if appearance was changed from its default value.
		/// </summary>
		[Browsable( false )]
		[DesignerSerializationVisibility( DesignerSerializationVisibility.Hidden )]
		public bool HasDropDownListAppearance
		{
			get
			{
				int appearanceIndex = base.AppearancePropertyCount;
				return this.GetHasAppearance( appearanceIndex );
			}
		}

		/// <summary>
		/// Called by Microsoft Development Environment to determine if the property should be persisted.
		/// </summary>
		[EditorBrowsable( EditorBrowsableState.Advanced )]
		protected bool ShouldSerializeDropDownListAppearance( )
		{
			int appearanceIndex = base.AppearancePropertyCount;
			return this.GetShouldSerializeAppearance( appearanceIndex );
		}

		/// <summary>
		/// Restores the property to its default value.
		/// </summary>
		[EditorBrowsable( EditorBrowsableState.Advanced )]
		public void ResetDropDownListAppearance( )
		{
			int appearanceIndex = base.AppearancePropertyCount;
			this.ResetAppearance( appearanceIndex );
		}

		#endregion DropDownListAppearance

		#endregion // Public properties

		#region Overridden Properties

		#region AppearancePropertyCount

		/// <summary>
		/// Returns count of this class' appearance properties.
		/// </summary>
		protected internal override int AppearancePropertyCount { get { return base.AppearancePropertyCount + MY_APPEARANCE_PROPERTY_COUNT; } }



		#endregion // AppearancePropertyCount

		#region DropDownButtonToolTipText

		/// <summary>
		/// Specifies the tooltip text displayed when the cursor is placed over the drop-down button.
		/// </summary>
		[LocalizedDescription("UltraNavigationBarPreviousLocationsSettings_P_DropDownButtonToolTipText")]
		[LocalizedCategory("LC_PreviousLocations")]
		public string DropDownButtonToolTipText
		{
			get
			{
				// A null value is returned as an empty string, so callers never receive null.
				return null != this.dropDownButtonToolTipText	? this.dropDownButtonToolTipText
					: string.Empty;
			}
			set
			{
				if ( value != this.dropDownButtonToolTipText )
				{
					this.dropDownButtonToolTipText = value;

					this.NotifyPropChange( NavigationBarPropertyIds.DropDownButtonToolTipText );
				}
			}
		}

		/// <summary>
		/// Called by Microsoft Development Environment to determine if the property should be persisted.
		/// </summary>
		[EditorBrowsable( EditorBrowsableState.Advanced )]
		protected bool ShouldSerializeDropDownButtonToolTipText( )
		{
			// This compares the raw field. A null or empty value differs from the resource default
			// and is therefore persisted.
			return ( this.dropDownButtonToolTipText != UltraNavigationBarPreviousLocationsSettings.defaultDropDownButtonToolTipText );
		}

		/// <summary>
		/// Restores the property to its default value.
		/// </summary>
		[EditorBrowsable( EditorBrowsableState.Advanced )]
		public void ResetDropDownButtonToolTipText( )
		{
			this.DropDownButtonToolTipText = UltraNavigationBarPreviousLocationsSettings.defaultDropDownButtonToolTipText;
		}

		internal bool HasDropDownButtonToolTipText
		{
			get
			{
				// This is true only when the text differs from the default taken from resources.
				return this.ShouldSerializeDropDownButtonToolTipText();
			}
		}

		#endregion // DropDownButtonToolTipText

		#endregion // Overridden Properties

		#region Base Class Overrides

		#region OnSubObjectPropChanged
		/// <summary>
		/// Called when PropChange notification is received from a sub object.
		/// </summary>
		/// <param name="propChange">PropChangeInfo identifying the reason for the notification.</param>
		protected override void OnSubObjectPropChanged( PropChangeInfo propChange )
		{
			base.OnSubObjectPropChanged( propChange );

			NavigationBarPropertyIds propId = NavigationBarPropertyIds.Undefined;

			// Only the list appearance belongs to this class. The base call above handles changes
			// from the button appearances.
			int appearanceIndex = base.AppearancePropertyCount;

			// AppearanceBase object
			if ( null != this.appearanceHolder && null != this.appearanceHolder[ appearanceIndex ] && propChange.Source == this.appearanceHolder[ appearanceIndex ].RootAppearance )
			{
				propId = NavigationBarPropertyIds.DropDownListAppearance;
			}

			// Re-broadcast the prop change.
			if ( propId != NavigationBarPropertyIds.Undefined )
				this.NotifyPropChange( propId, propChange );
		}
		#endregion // OnSubObjectPropChanged

		#region OnDispose

		/// <summary>
		/// Called when the object is disposed.
		/// </summary>
		protected override void OnDispose( )
		{
            base.OnDispose();
		}

		#endregion // OnDispose

		#region Reset

		/// <summary>
		/// Resets the object to the default state.
		/// </summary>
		public void Reset( )
		{
			// ResetHelper restores the button appearances held by the base class. The calls below
			// reset the members declared in this class.
			this.ResetHelper( );

			this.ResetDropDownButtonToolTipText( );
			this.ResetDropDownButtonVisible( );
			// The list appearance is not covered by the base reset because its slot is added by
			// this class.
			this.ResetDropDownListAppearance( );
			this.ResetMaximumDropDownItems( );
			this.ResetMaximumItems( );
		}

		#endregion // Reset

		#region ShouldSerialize

		/// <summary>
		/// Returns a boolean indicating whether one or more properties have values different from their defaults.
		/// </summary>
		/// <returns><b>True</b> if the object has been modified; otherwise <b>false</b>.</returns>
		/// <remarks>
		/// <p class="body">This method is useful when it is necessary to know if any properties have been changed by the user.</p>
		/// </remarks>
		public bool ShouldSerialize( )
		{
			// The result is true when either the base appearances or any member of this class
			// differ from their defaults.
			return this.ShouldSerializeHelper()
				|| this.ShouldSerializeDropDownButtonToolTipText()
                || this.ShouldSerializeDropDownButtonVisible()
				|| this.ShouldSerializeMaximumDropDownItems()
				|| this.ShouldSerializeMaximumItems()
                || this.ShouldSerializeDropDownListAppearance();
		}

		#endregion // ShouldSerialize

		#endregion // Base Class Overrides

		#region ISerializable Members

		/// <summary>
		/// Serializes this object into the provided serialization container.
		/// </summary>
		/// <param name="info">container to be used to store serialization state.</param>
		/// <param name="context"></param>
		[SecurityPermission( SecurityAction.Demand, SerializationFormatter = true )]
		void System.Runtime.Serialization.ISerializable.GetObjectData( System.Runtime.Serialization.SerializationInfo info, System.Runtime.Serialization.StreamingContext context )
		{
			// The base helper writes the button appearances. This method adds only the members
			// declared in this class, and each is written only when it differs from its default.
			// The entry names must match the cases in the deserialization constructor.
			this.GetObjectDataHelper( info, context );

			// The index must match the slot the deserialization constructor fills for
			// "DropDownListAppearance".
			int appearanceIndex = base.AppearancePropertyCount;

			if ( this.ShouldSerializeDropDownListAppearance( ) )
                Utils.SerializeProperty(info, "DropDownListAppearance", this.appearanceHolder[appearanceIndex]);

			if ( this.ShouldSerializeDropDownButtonToolTipText( ) )
                Utils.SerializeProperty(info, "DropDownButtonToolTipText", this.dropDownButtonToolTipText);

			if ( this.ShouldSerializeDropDownButtonVisible( ) )
                Utils.SerializeProperty(info, "DropDownButtonVisible", this.dropDownButtonVisible);

			if ( this.ShouldSerializeMaximumDropDownItems( ) )
                Utils.SerializeProperty(info, "MaximumDropDownItems", this.maximumDropDownItems);

			if ( this.ShouldSerializeMaximumItems( ) )
                Utils.SerializeProperty(info, "MaximumItems", this.maximumItems);

		}



		/// <summary>
		/// Used during deserialization to reload the state of this object.
		/// </summary>
		/// <param name="info">container to be used to store serialization state.</param>
		/// <param name="context"></param>
		protected UltraNavigationBarPreviousLocationsSettings( System.Runtime.Serialization.SerializationInfo info, System.Runtime.Serialization.StreamingContext context )
			: base( info, context )
		{
			// This is the derived count, base slots plus the list slot, so the holder array
			// created below is large enough for the list appearance index. Using the base count
			// here would leave no slot for the list appearance.
			int appearanceCountBase = this.AppearancePropertyCount;
			// This is the list appearance slot, the first index past the base class's appearance
			// slots.
			int appearanceIndex = base.AppearancePropertyCount;

			SerializationInfoEnumerator enumerator = info.GetEnumerator( );

			while ( enumerator.MoveNext( ) )
			{
				SerializationEntry entry = enumerator.Current;

				switch ( entry.Name )
				{
					case "DropDownListAppearance":

						// The array is sized only when a list appearance entry is present.
						this.CreateAppearanceHolderArray( appearanceCountBase );
						this.appearanceHolder[ appearanceIndex ] = (AppearanceHolder)Utils.DeserializeProperty(entry, typeof(AppearanceHolder), null);
						break;

					case "DropDownButtonToolTipText":
						// Each field keeps its initializer default unless the stream holds an
						// entry for it. GetObjectData writes only non-default values.
						this.dropDownButtonToolTipText = (string)Utils.DeserializeProperty(entry, typeof(string), this.dropDownButtonToolTipText);
						break;

					case "DropDownButtonVisible":
						this.dropDownButtonVisible = (DefaultableBoolean)Utils.DeserializeProperty(entry, typeof(DefaultableBoolean), this.dropDownButtonVisible);
						break;

					case "MaximumDropDownItems":
						this.maximumDropDownItems = (int)Utils.DeserializeProperty(entry, typeof(int), this.maximumDropDownItems);
						break;

					case "MaximumItems":
						this.maximumItems = (int)Utils.DeserializeProperty(entry, typeof(int), this.maximumItems);
						break;

					// The base constructor reads the button appearances, so their entries are
					// skipped here. Any other unknown entry names are ignored.
					case "Appearance": break;
					case "HotTrackAppearance": break;
					case "PressedAppearance": break;
				}

			}
		}


		#endregion // ISerializable Members




	}

}
