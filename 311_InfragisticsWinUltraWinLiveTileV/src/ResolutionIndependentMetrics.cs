using System;
using Infragistics.Shared;
using Infragistics.Shared.Serialization;
using System.ComponentModel;
using System.Drawing;
using System.Runtime.Serialization;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinLiveTileView
{
	/// <summary>
	/// An object that represents resolution scale independent metrics.
	/// </summary>
	/// <remarks>
	/// <para class="body"><see cref="ResolutionIndependentMetrics"/> represents metric values that are independent of the design-time resolution scale. An instance of a <see cref="ResolutionIndependentMetrics"/> class can be obtained from the <see cref="UltraLiveTileViewMetrics"/> object's <see cref="UltraLiveTileViewMetrics.AllResolutions"/> property.</para>
	/// </remarks>
	/// <seealso cref="ResolutionIndependentMetrics"/>
	/// <seealso cref="ResolutionScale"/>
	/// <seealso cref="UltraLiveTileView"/>
	/// <seealso cref="UltraLiveTileViewMetrics"/>
	[Serializable]
	[TypeConverter( typeof( ExpandableObjectConverter ) )]
	public class ResolutionIndependentMetrics : SubObjectBase, ISerializable, IPropChangeNotify, IResolutionIndependentMetricsProvider
	{
		#region Creation, Destruction, and Serialization

		private ResolutionScale resolutionScale = ResolutionScale.Scale100Percent;

		internal ResolutionIndependentMetrics( ResolutionScale resolutionScale )
		{
			this.resolutionScale = resolutionScale;
		}

		/// <summary>
		/// Used by the designer to show readable sub-properties on this object.
		/// </summary>
		public override string ToString()
		{
			// An empty string keeps the designer's cell for this expandable object blank, so only
			// its sub-properties show.
			return string.Empty;
		}

		#region Serialization

		/// <summary>
		/// Constructor used when deserializing sub-objects.
		/// </summary>
		/// <param name="info">Serialized state information for an object.</param>
		/// <param name="context">Context for the serialization.</param>
		protected ResolutionIndependentMetrics( SerializationInfo info, StreamingContext context )
		{
			// loop through the members in the serialized object and set the value of the appropriate field(s)
			SerializationInfoEnumerator infoEnum = info.GetEnumerator();

			while ( infoEnum.MoveNext() )
			{
				SerializationEntry entry = infoEnum.Current;

				switch ( entry.Name )
				{
					#region Metrics
					case "ResolutionScale":
						// This goes through SetResolutionScale instead of the property setter, so
						// the stored values are kept exactly as they were saved and are not
						// converted a second time.
						this.SetResolutionScale( (ResolutionScale)Utils.DeserializeProperty( entry, typeof( ResolutionScale ), ResolutionScale.Scale100Percent ) );
						break;
					case "TileSizeSmall":
						this._tileSizeSmall = (Int32)Utils.DeserializeProperty( entry, typeof( Int32 ), 0 );
						break;
					case "TileSpacing":
						this._tileSpacing = (Int32)Utils.DeserializeProperty( entry, typeof( Int32 ), 0 );
						break;
					case "GroupSpacing":
						this._groupSpacing = (Int32)Utils.DeserializeProperty( entry, typeof( Int32 ), 0 );
						break;
					case "TileFontSizes":
						this._tileFontSizes = Utils.DeserializeProperty( entry, typeof( FontSizeSet ), null ) as FontSizeSet;
						// The deserialized set has to be re-attached to this object so its changes
						// bubble up. This assumes the entry held a FontSizeSet.
						this._tileFontSizes.Initialize( this );
						break;
					case "GroupFontSize":
						this._groupFontSize = (Single)Utils.DeserializeProperty( entry, typeof( Single ), 0f );
						break;
					case "GroupTextPadding":
						// A missing or null entry leaves the padding unset, which then resolves to
						// the default.
						this._groupTextPadding = Utils.DeserializeProperty<System.Windows.Forms.Padding?>( entry, null );
						break;
					case "GroupAreaMargin":
						this._groupAreaMargin = Utils.DeserializeProperty<System.Windows.Forms.Padding?>( entry, null );
						break;
					case "Tag":
						this.DeserializeTag(entry);
						break;
					#endregion //Metrics
				}
			}
		}

		#region ISerializable.GetObjectData

		/// <summary>
		/// Populates a SerializationInfo with the data needed to serialize the target object.
		/// </summary>
		/// <param name="info">Serialized state information for an object.</param>
		/// <param name="context">Context for the serialization.</param>
		protected virtual void GetObjectData( SerializationInfo info, StreamingContext context )
		{
			// always serialize this
			//
			Utils.SerializeProperty(info, "ResolutionScale", GetResolutionScale() );

			// Zero and null mean "use the default", so those values are not written and come back
			// unset on load.
			if ( this.ShouldSerializeTileSizeSmall() )
				Utils.SerializeProperty( info, "TileSizeSmall", this._tileSizeSmall );
			if ( this.ShouldSerializeTileSpacing() )
				Utils.SerializeProperty( info, "TileSpacing", this._tileSpacing );
			if ( this.ShouldSerializeGroupSpacing() )
				Utils.SerializeProperty( info, "GroupSpacing", this._groupSpacing );
			if ( this.ShouldSerializeTileFontSizes() )
				Utils.SerializeProperty( info, "TileFontSizes", this._tileFontSizes );
			if ( this.ShouldSerializeGroupFontSize() )
				Utils.SerializeProperty( info, "GroupFontSize", this._groupFontSize );
			if ( this.ShouldSerializeGroupTextPadding() )
				Utils.SerializeProperty( info, "GroupTextPadding", this._groupTextPadding.Value );
			if ( this.ShouldSerializeGroupAreaMargin() )
				Utils.SerializeProperty( info, "GroupAreaMargin", this._groupAreaMargin.Value );
			if ( base.ShouldSerializeTag() )
				this.SerializeTag(info);
		}

		void ISerializable.GetObjectData( SerializationInfo info, StreamingContext context )
		{
			// The explicit interface member forwards to the protected virtual method, so derived
			// classes can extend what gets serialized.
			this.GetObjectData( info, context );
		}

		#endregion // ISerializable.GetObjectData

		#endregion // Serialization

		#endregion // Creation, Destruction, and Serialization

		#region Base class overrides

		#region OnObjectPropChanged

		/// <summary>
		/// Notification that a SubObject has changed.
		/// </summary>
		/// <param name="pci">PropChangeInfo which is getting bubbled</param>
		protected override void OnObjectPropChanged( PropChangeInfo pci )
		{
			( (IPropChangeNotify)this ).RaisePropChange( pci );
		}

		#endregion // OnObjectPropChanged

		#endregion // Base class overrides

		#region Members

		#region Non-Public

		internal Int32 _tileSpacing;
		internal Int32 _tileSizeSmall;
		internal Int32 _groupSpacing;
		private FontSizeSet _tileFontSizes;
		internal float _groupFontSize;
		internal Nullable<System.Windows.Forms.Padding> _groupTextPadding;
		internal Nullable<Padding> _groupAreaMargin;

		private IPropChangeNotify notify;

		#endregion //Non-Public

		#endregion //Members

        #region Internal Methods

        #region GetDefaultPropertyValue

        /// <summary>
        /// Gets the default value of the specified property, based on the current <see cref="ResolutionScale"/>.
        /// </summary>
        /// <param name="propId">The property whose value to return.</param>
        /// <returns>An object representing the default value of the property.</returns>
        internal object GetDefaultPropertyValue(PropertyIds propId)
        {
            // This resolves against the instance's own scale, so a per-scale instance always uses
            // its fixed level.
            return GetDefaultPropertyValue(this.GetResolutionScale(), propId);
        }

        /// <summary>
        /// Gets the default value of the specified property, based on the specified <see cref="ResolutionScale"/>.
        /// </summary>
        /// <param name="resolutionScale">The resolution scale for which to return the default value.</param>
        /// <param name="propId">The property whose value to return.</param>
        /// <returns>An object representing the default value of the property.</returns>
        internal static object GetDefaultPropertyValue(ResolutionScale resolutionScale, PropertyIds propId)
        {
            // These stay zero for a scale the switch does not list. The derived margin and padding
            // below are computed from those zeros.
            int tileSizeSmall = 0;
            int tileSpacing = 0;
            int groupSpacing = 0;

            switch ( resolutionScale )
            {
                case ResolutionScale.Scale80Percent:
                {
                    tileSizeSmall = 0x38; // 56
                    tileSpacing = 8;
                    groupSpacing = 0x30; // 48
                    break;
                }
                case ResolutionScale.Scale100Percent:
                {
                    tileSizeSmall = 0x46; // 70
                    tileSpacing = 10;
                    groupSpacing = 60;
                    break;
                }
                case ResolutionScale.Scale140Percent:
                {
                    tileSizeSmall = 0x62; // 98
					tileSpacing = 14;
                    groupSpacing = 0x54; // 84
                    break;
                }
                case ResolutionScale.Scale180Percent:
                {
                    tileSizeSmall = 0x7e; // 126
                    tileSpacing = 0x12; // 18
                    groupSpacing = 0x6c; // 108
                    break;
                }
            }

            object value = null;

            switch ( propId )
            {
                case PropertyIds.TileSizeSmall:
                    value = tileSizeSmall;
                    break;
                case PropertyIds.TileSpacing:
                    value = tileSpacing;
                    break;
                case PropertyIds.GroupSpacing:
                    value = groupSpacing;
                    break;
                case PropertyIds.GroupAreaMargin:
                    // The default margin is derived from the two spacings. At 100% it is 60 − 10 −
                    // 2 = 48, giving Padding(48, 10, 48, 10). At 80% it is 48 − 8 − 2 = 38.
                    int groupGroupMargin = groupSpacing - tileSpacing - 2;
                    value = new Padding(groupGroupMargin, tileSpacing, groupGroupMargin, tileSpacing);
                    break;
                case PropertyIds.GroupTextPadding:
                    value = ResolutionIndependentMetrics.GetDefaultGroupTextPadding(tileSpacing);
                    break;
                case PropertyIds.GroupFontSize:
                    // The group caption's default size is the small entry of the tile font sizes
                    // for the same scale.
                    value = FontSizeSet.GetDefaultValues(resolutionScale)[(int)FontSize.Small];
                    break;
                case PropertyIds.TileFontSizes:
                    value = FontSizeSet.GetDefaultValues(resolutionScale);
                    break;
                default:
                    // For an unrecognised property the method returns null. Callers that unbox the
                    // result would then fail.
                    TileViewUtilities.DebugFail_UnrecognizedConstant( typeof( PropertyIds ), propId.ToString() );
                    break;
            }
            return value;
        }

        #endregion // GetDefaultPropertyValue

        #region Initialize

        internal void Initialize( IPropChangeNotify notify )
		{
			this.notify = notify;
		}

		#endregion // Initialize

		#region Parent

		internal UltraLiveTileViewMetrics Parent
		{
			get
			{
                return this.notify as UltraLiveTileViewMetrics;
			}
		}

		#endregion // Parent

		#region ResolutionScale

		/// <summary>
		/// Gets or sets the resolution scale for which the <see cref="ResolutionIndependentMetrics"/> instance was designed.
		/// </summary>
		/// <remarks>
		/// <p class="body">Use the <see cref="ResolutionScale"/> property to set or get the scale of the resolution for which the design-time <see cref="UltraLiveTileView"/> size and tile size were established. It is important to note that the <see cref="ResolutionScale"/> represents the resolution of the design-time environment, not the resolution of the run-time environment. If you set the <see cref="ResolutionScale"/> proeprty at run-time to a value that is different than that which was optimal for the design-time environment, you may have to compensate for someof that difference in the values of your run-time metric properties.</p>
		/// </remarks>
		/// <seealso cref="UltraLiveTileViewMetrics.AllResolutions"/>
		[LocalizedDescription( "LD_ResolutionIndependentMetrics_ResolutionScale" ) ]
		[LocalizedCategory( "LC_Behavior" ) ]
		public virtual ResolutionScale ResolutionScale
		{
			get
			{
				return this.resolutionScale;
			}
			set
			{
				if ( value != this.resolutionScale )
				{
					ResolutionScale old = this.resolutionScale;
					// The field is updated before the conversion and the notification, so
					// listeners reading values at notification time see both the new scale and the
					// converted values.
					this.resolutionScale = value;
					OnResolutionScaleChanged( old, value );
					this.NotifyPropChange( PropertyIds.ResolutionScale );
				}
			}
		}

		/// <summary>
		/// Returns whether the <see cref="ResolutionScale"/> property should be serialized.
		/// </summary>
		/// <returns>True if the <see cref="ResolutionScale"/> property should be serialized; false, otherwise.</returns>
		protected bool ShouldSerializeResolutionScale()
		{
			// 100% is the constructor default, so only other scales need to be written.
			return this.resolutionScale != ResolutionScale.Scale100Percent;
		}

		/// <summary>
		/// Resets the <see cref="ResolutionScale"/> property to its default value.
		/// </summary>
		/// <seealso cref="ResolutionScale"/>
		/// <seealso cref="ShouldSerializeResolutionScale"/>
		protected void ResetResolutionScale()
		{
			this.ResolutionScale = ResolutionScale.Scale100Percent;
		}

		/// <summary>
		/// Only values that were explicitly set are converted to the new scale. Unset values (zero
		/// or null) need no conversion, because they resolve to the table default for whatever the
		/// current scale is.
		/// </summary>
		private void OnResolutionScaleChanged( ResolutionScale oldValue, ResolutionScale newValue )
		{
			// scale each property if they're serialized

			if ( this.ShouldSerializeTileSizeSmall() )
				this._tileSizeSmall = ResolutionIndependentMetrics.ScaleInteger(this._tileSizeSmall, oldValue, newValue);

			if ( this.ShouldSerializeTileSpacing() )
				this._tileSpacing = ResolutionIndependentMetrics.ScaleInteger(this._tileSpacing, oldValue, newValue);

			if ( this.ShouldSerializeGroupSpacing() )
				this._groupSpacing = ResolutionIndependentMetrics.ScaleInteger(this._groupSpacing, oldValue, newValue);
			if ( this.ShouldSerializeGroupTextPadding() )
				this._groupTextPadding = ResolutionIndependentMetrics.ScalePadding(this._groupTextPadding.Value, oldValue, newValue);
			if ( this.ShouldSerializeGroupAreaMargin() )
				this._groupAreaMargin = ResolutionIndependentMetrics.ScalePadding(this._groupAreaMargin.Value, oldValue, newValue);
		}

		#endregion //ResolutionScale

        #region TileSizeSmall

        /// <summary>
        /// Returns or sets the height of a <see cref="UltraLiveTileItemSize.Small">small</see> tile.
        /// </summary>
        /// <remarks>
        /// <p class="body">Use the <see cref="TileSizeSmall"/> property to get or set the height of a tile of <see cref="UltraLiveTileViewMetrics.TileSize"/> <see cref="UltraLiveTileItemSize.Small"/>. This can be used to support high-DPI scenarios where you want bigger tile sizes than the default.</p>
        /// <p class="body">Note that the width of a small tile is equal to its height so a single value is used for the height and width. Also the <see cref="TileSizeSmall"/> does not include the <see cref="TileSpacing"/> in its width or height.</p>
        /// <p class="body">For example, a <see cref="UltraLiveTileItemSize.Large"/> tile with a height of 310 pixels is actually 4 small tiles wide (320 pixels), vertically spaced by 10 pixels and therefore 330 pixels tall.</p>
        /// </remarks>
        /// <seealso cref="TileSizeSmall"/>
        /// <seealso cref="TileSizeMedium"/>
        /// <seealso cref="TileSizeWide"/>
        /// <seealso cref="TileSizeLarge"/>
        /// <seealso cref="TileSpacing"/>
        /// <seealso cref="UltraLiveTileViewMetrics.TileSize"/>
        [LocalizedDescription("LD_ResolutionIndependentMetrics_TileSizeSmall")]
        [LocalizedCategory("LC_Behavior")]
        public virtual int TileSizeSmall
        {
            get
            {
                return this.GetTileSizeSmall(true);
            }
            set
            {
                if (value != this._tileSizeSmall)
                {
                    this._tileSizeSmall = value;
                    this.NotifyPropChange(PropertyIds.TileSizeSmall);
                }
            }
        }

        /// <summary>
        /// Returns whether the <see cref="TileSizeSmall"/> property should be serialized.
        /// </summary>
        /// <returns>True if the <see cref="TileSizeSmall"/> property should be serialized; false, otherwise.</returns>
        protected bool ShouldSerializeTileSizeSmall()
        {
            // Zero doubles as the "use the default" marker, so setting the property to 0 has the
            // same effect as resetting it.
            return this._tileSizeSmall != 0;
        }

        /// <summary>
        /// Resets the <see cref="TileSizeSmall"/> property to its default value.
        /// </summary>
        /// <seealso cref="TileSizeSmall"/>
        /// <seealso cref="ShouldSerializeTileSizeSmall"/>
        protected void ResetTileSizeSmall()
        {
            // Assigning 0 goes through the setter so a change notification is raised when a value
            // was stored.
            this.TileSizeSmall = 0;
        }

        #endregion // TileSizeSmall

        #region TileSizeMedium

        /// <summary>
        /// Returns the height of a <see cref="UltraLiveTileItemSize.Medium"/> tile.
        /// </summary>
		[Browsable( false )]
		[DesignerSerializationVisibility( DesignerSerializationVisibility.Hidden )]
		public Size TileSizeMedium
		{
			get
			{
				return TileViewUtilities.GetTileSizeMedium( this.TileSizeSmall, this.TileSpacing );
			}
		}

		#endregion // TileSizeMedium

		#region TileSizeWide

		/// <summary>
		/// Returns the height of a <see cref="UltraLiveTileItemSize.Wide"/> tile.
		/// </summary>
		[Browsable( false )]
		[DesignerSerializationVisibility( DesignerSerializationVisibility.Hidden )]
		public Size TileSizeWide
		{
			get
			{
				return TileViewUtilities.GetTileSizeWide( this.TileSizeSmall, this.TileSpacing );
			}
		}

		#endregion // TileSizeWide

		#region TileSizeLarge

		/// <summary>
		/// Returns the height of a <see cref="UltraLiveTileItemSize.Large"/> tile.
		/// </summary>
		[Browsable( false )]
		[DesignerSerializationVisibility( DesignerSerializationVisibility.Hidden )]
		public Size TileSizeLarge
		{
			get
			{
				return TileViewUtilities.GetTileSizeLarge( this.TileSizeSmall, this.TileSpacing );
			}
		}

		#endregion // TileSizeLarge



		#region TileSpacing

		/// <summary>
		/// Gets or sets the gap between a <see cref="UltraLiveTileItemSize.Small"/> tiles.
		/// </summary>
        /// <remarks>
        /// <p class="body">Use the <see cref="TileSpacing"/> property to get or set the space between adjacent tiles. This can be used to support high-DPI scenarios where you need more tile spacing than the default. The number returned by the <see cref="TileSpacing"/> property is the number of horizontal and vertical pixels that will separate tiles.</p>
        /// </remarks>
        /// <example>
        /// <p class="body">The following code sample demonstrates how to programmatically set <see cref="TileSizeSmall"/> and <see cref="TileSpacing"/>.</p>
        /// <code language="c#">
        /// this.ultraLiveTileView1.ResolutionMetrics.TileSpacing = 12;
        /// this.ultraLiveTileView1.ResolutionMetrics.TileSizeSmall = 86;
        /// </code>
        /// <code language="vb">
        /// Me.UltraLiveTileView1.ResolutionMetrics.TileSpacing = 12
        /// Me.UltraLiveTileView1.ResolutionMetrics.TileSizeSmall = 86
        /// </code>
        /// </example>
        /// <seealso cref="TileSizeSmall"/>
        /// <seealso cref="TileSizeMedium"/>
        /// <seealso cref="TileSizeWide"/>
        /// <seealso cref="TileSizeLarge"/>
        /// <seealso cref="TileSpacing"/>
        /// <seealso cref="UltraLiveTileViewMetrics.TileSize"/>
        [LocalizedDescription("LD_ResolutionIndependentMetrics_TileSpacing")]
        [LocalizedCategory("LC_Behavior")]
        public virtual int TileSpacing
        {
            get
            {
                return this.GetTileSpacing(true);
            }
            set
            {
                if (value != this._tileSpacing)
                {
                    this._tileSpacing = value;
                    this.NotifyPropChange(PropertyIds.TileSpacing);
                }
            }
        }

        /// <summary>
        /// Returns whether the <see cref="TileSpacing"/> property should be serialized.
        /// </summary>
        /// <returns>True if the <see cref="TileSpacing"/> property should be serialized; false, otherwise.</returns>
        protected bool ShouldSerializeTileSpacing()
        {
            return this._tileSpacing != 0;
        }

        /// <summary>
        /// Resets the <see cref="TileSpacing"/> property to its default value.
        /// </summary>
        /// <seealso cref="TileSpacing"/>
        /// <seealso cref="ShouldSerializeTileSpacing"/>
        protected void ResetTileSpacing()
        {
            this.TileSpacing = 0;
        }

        #endregion // TileSpacing

        #region GroupSpacing

        /// <summary>
        /// Gets or sets the horizontal space between tile groups.
        /// </summary>
        /// <remarks>
        /// <p class="body">Use the <see cref="GroupSpacing"/> property to get or set the horizontal space between groups of tiles. This can be used to support high-DPI scenarios where you need more group spacing than the default.</p>
        /// </remarks>
        [LocalizedDescription("LD_ResolutionIndependentMetrics_GroupSpacing")]
        [LocalizedCategory("LC_Behavior")]
        public virtual int GroupSpacing
        {
            get
            {
                return this.GetGroupSpacing(true);
            }
            set
            {
                if (value != this._groupSpacing)
                {
                    this._groupSpacing = value;
                    this.NotifyPropChange(PropertyIds.GroupSpacing);
                }
            }
        }

        /// <summary>
        /// Returns whether the <see cref="GroupSpacing"/> property should be serialized.
        /// </summary>
        /// <returns>True if the <see cref="GroupSpacing"/> property should be serialized; false, otherwise.</returns>
        protected bool ShouldSerializeGroupSpacing()
        {
            return this._groupSpacing != 0;
        }

        /// <summary>
        /// Resets the <see cref="GroupSpacing"/> property to its default value.
        /// </summary>
        /// <seealso cref="GroupSpacing"/>
        /// <seealso cref="ShouldSerializeGroupSpacing"/>
        protected void ResetGroupSpacing()
        {
            this.GroupSpacing = 0;
        }

        #endregion // GroupSpacing

        #region TileFontSizes

        /// <summary>
        /// Gets the font sizes to use for each of the tile text items depending on the <see cref="UltraLiveTileItemSize">tile size</see>.
        /// </summary>
        /// <remarks>
        /// <seealso cref="FontSizeSet.Large"/>
        /// <seealso cref="FontSizeSet.Small"/>
        /// <seealso cref="FontSizeSet.ExtraSmall"/>
        /// </remarks>
        [LocalizedDescription("LD_ResolutionIndependentMetrics_TileFontSizes")]
        [LocalizedCategory("LC_Behavior")]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        public FontSizeSet TileFontSizes
        {
            get
            {
                // The set is created lazily at the current scale and attached to this object, so
                // the first read never returns null and edits to it bubble up here.
                if (this._tileFontSizes == null)
                {
                    this._tileFontSizes = new FontSizeSet(this.GetResolutionScale());
                    this._tileFontSizes.Initialize(this);
                }

                return this._tileFontSizes;
            }
        }

        /// <summary>
        /// Returns whether the <see cref="TileFontSizes"/> property should be serialized.
        /// </summary>
        /// <returns>True if the <see cref="TileFontSizes"/> property should be serialized; false, otherwise.</returns>
        protected bool ShouldSerializeTileFontSizes()
        {
            // A set that was never created has nothing to serialize, and checking the field avoids
            // creating one just to ask.
            return this._tileFontSizes != null && this._tileFontSizes.ShouldSerialize();
        }

        /// <summary>
        /// Resets the <see cref="TileFontSizes"/> property to its default value.
        /// </summary>
        /// <seealso cref="TileFontSizes"/>
        /// <seealso cref="ShouldSerializeTileFontSizes"/>
        protected void ResetTileFontSizes()
        {
            // When the set was never created there is nothing to reset, and the call does not
            // force its creation.
            if (this._tileFontSizes != null)
                this._tileFontSizes.Reset();
        }

        internal bool HasTileFontSizes
        {
            get
            {
                // This is true only when the font size set exists and holds values worth saving.
                return this.ShouldSerializeTileFontSizes();
            }
        }

        #endregion // TileFontSizes

        #region GroupFontSize

        /// <summary>
        /// Gets or sets the font size for <see cref="UltraLiveTileGroup"/> captions.
        /// </summary>
        [LocalizedDescription("LD_ResolutionIndependentMetrics_GroupFontSize")]
        [LocalizedCategory("LC_Behavior")]
        public float GroupFontSize
        {
            get
            {
                return this.GetGroupFontSize(true);
            }
            set
            {
                if (value != this._groupFontSize)
                {
                    this._groupFontSize = value;
                    this.NotifyPropChange(PropertyIds.GroupFontSize);
                }
            }
        }

        /// <summary>
        /// Returns whether the <see cref="GroupFontSize"/> property should be serialized.
        /// </summary>
        /// <returns>True if the <see cref="GroupFontSize"/> property should be serialized; false, otherwise.</returns>
        protected bool ShouldSerializeGroupFontSize()
        {
            // Zero marks the font size as unset. This exact comparison works because only assigned
            // or deserialized values are stored.
            return this._groupFontSize != 0;
        }

        /// <summary>
        /// Resets the <see cref="GroupFontSize"/> property to its default value.
        /// </summary>
        /// <seealso cref="GroupFontSize"/>
        /// <seealso cref="ShouldSerializeGroupFontSize"/>
        protected void ResetGroupFontSize()
        {
            this.GroupFontSize = 0;
        }

        #endregion // GroupFontSize

        #region GroupTextPadding

        /// <summary>
        /// Gets or sets the padding between group text and adjacent <see cref="UltraLiveTiles"/>.
        /// </summary>
        /// <remarks>
        /// <p class="body">Use the <see cref="GroupTextPadding"/> property to get or set the padding characteristics of text within <see cref="UltraLiveTileGroup.Text"/>. This can be used to support high-DPI scenarios where you need more padding than the default.</p>
        /// <p class="body">The <see cref="GroupTextPadding"/> is a <see cref="Padding"/> object, a structure that defines top, left, bottom, and right padding for rectangles. Use the <see cref="Padding.Top"/>, <see cref="Padding.Left"/>, <see cref="Padding.Right"/>, and <see cref="Padding.Bottom"/> properties to modify the <see cref="GroupTextPadding"/>property's corresponding padding.</p>
        /// <p class="body">To get or set all of the padding values in one step, use the <see cref="Padding.All"/> property. If you set the <see cref="Padding.All"/> proeprty, it returns a value only if the <see cref="Padding.Top"/>, <see cref="Padding.Bottom"/>, <see cref="Padding.Left"/>, and <see cref="Padding.Right"/> or each property have the same value; otherwise, a value of -1 is returned.</p>
        /// </remarks>
        [LocalizedDescription("LD_ResolutionIndependentMetrics_GroupTextPadding")]
        [LocalizedCategory("LC_Behavior")]
        public virtual Padding GroupTextPadding
        {
            get
            {
                return this.GetGroupTextPadding(true);
            }
            set
            {
				// Assigning any value to an unset padding stores it, even when it equals the
				// default, and from then on it is serialized.
				if ( ( this._groupTextPadding.HasValue == false) || value != this._groupTextPadding.Value )
                {
                    this._groupTextPadding = value;
                    this.NotifyPropChange(PropertyIds.GroupTextPadding);
                }
            }
        }

        /// <summary>
        /// Returns whether the <see cref="GroupTextPadding"/> property should be serialized.
        /// </summary>
        /// <returns>True if the <see cref="GroupTextPadding"/> property should be serialized; false, otherwise.</returns>
        protected bool ShouldSerializeGroupTextPadding()
        {
            return this._groupTextPadding.HasValue;
        }

        /// <summary>
        /// Resets the <see cref="GroupTextPadding"/> property to its default value.
        /// </summary>
        /// <seealso cref="GroupTextPadding"/>
        /// <seealso cref="ShouldSerializeGroupTextPadding"/>
        protected void ResetGroupTextPadding()
        {
			// Null, not Padding.Empty, is the "not set" state, so reset clears the nullable and
			// raises a notification only when a value was present.
			if ( this._groupTextPadding.HasValue )
            {
                this._groupTextPadding = null;
                this.NotifyPropChange(PropertyIds.GroupTextPadding);
            }
        }

		internal Padding DefaultGroupTextPadding
		{
			get
			{
				return GetDefaultGroupTextPadding( this.TileSpacing );
			}
		}

		static private Padding GetDefaultGroupTextPadding( int tileSpacing )
		{
			// Half the tile spacing goes above and below the caption, with nothing on the sides.
			// Integer division drops any odd remainder: 10 gives (0, 5, 0, 5), 14 gives 7, 18
			// gives 9.
			return new Padding( 0, tileSpacing / 2, 0, tileSpacing / 2 );
		}

		#endregion // GroupTextPadding

		#region GroupAreaMargin

		/// <summary>
		/// Gets or sets the padding around <see cref="UltraLiveTileGroup"/> captions.
		/// </summary>
		/// <remarks>
		/// <p class="body">The <see cref="GroupTextPadding"/> is a <see cref="Padding"/> object, a structure that defines top, left, bottom, and right padding for rectangles. Use the <see cref="Padding.Top"/>, <see cref="Padding.Left"/>, <see cref="Padding.Right"/>, and <see cref="Padding.Bottom"/> properties to modify the <see cref="GroupTextPadding"/>property's corresponding padding.</p>
		/// <p class="body">To get or set all of the padding values in one step, use the <see cref="Padding.All"/> property. If you set the <see cref="Padding.All"/> proeprty, it returns a value only if the <see cref="Padding.Top"/>, <see cref="Padding.Bottom"/>, <see cref="Padding.Left"/>, and <see cref="Padding.Right"/> or each property have the same value; otherwise, a value of -1 is returned.</p>
		/// </remarks>
		[LocalizedDescription("LD_ResolutionIndependentMetrics_GroupAreaMargin")]
		[LocalizedCategory("LC_Behavior")]
		public virtual Padding GroupAreaMargin
		{
			get
			{
				return this.GetGroupAreaMargin(true);
			}
			set
			{
				if ( ( this._groupAreaMargin.HasValue == false ) || value != this._groupAreaMargin.Value )
				{
					this._groupAreaMargin = value;
					this.NotifyPropChange( PropertyIds.GroupAreaMargin );
				}
			}
		}

		/// <summary>
		/// Returns whether the <see cref="GroupAreaMargin"/> property should be serialized.
		/// </summary>
		/// <returns>True if the <see cref="GroupAreaMargin"/> property should be serialized; false, otherwise.</returns>
		protected bool ShouldSerializeGroupAreaMargin()
		{
			return this._groupAreaMargin.HasValue;
		}

		/// <summary>
		/// Resets the <see cref="GroupAreaMargin"/> property to its default value.
		/// </summary>
		/// <seealso cref="GroupAreaMargin"/>
		/// <seealso cref="ShouldSerializeGroupAreaMargin"/>
		protected void ResetGroupAreaMargin()
		{
			if ( this._groupAreaMargin.HasValue )
			{
				this._groupAreaMargin = null;
				this.NotifyPropChange( PropertyIds.GroupAreaMargin );
			}
		}

		internal Padding DefaultGroupAreaMargin
		{
			get
			{
				// Both values here are the resolved spacings. At 100% with defaults this gives
				// Padding(60, 10, 60, 10).
				int tileHalfSpacing = this.TileSpacing;
				int groupHalfSpacing = this.GroupSpacing;

				return new Padding( groupHalfSpacing, tileHalfSpacing, groupHalfSpacing, tileHalfSpacing );
			}
		}

        #endregion // GroupAreaMargin

        #region LogoImageAreaSize

        /// <summary>
        /// The area that must contain the AppLogo image representing the <see cref="UltraLiveTileViewLook.AppLogo"/>.
        /// </summary>
        [Browsable(false)]
        public Size LogoImageAreaSize
        {
            get
            {
                // The logo area is a square one fifth of a medium tile's width. The check and
                // badge areas reuse this same size.
                int size = this.TileSizeMedium.Width / 5;
                return new Size(size, size);
            }
        }

        #endregion // LogoImageAreaSize

        #region TileCheckImageSize

        /// <summary>
        /// The area that must contain the TileCheck image representing the <see cref="UltraLiveTileViewLook.TileCheck"/>.
        /// </summary>
        [Browsable(false)]
        public Size TileCheckAreaSize
        {
            get { return this.LogoImageAreaSize; }
        }

        #endregion // TileCheckImageSize

        #region BadgeGlyphAreaSize

        /// <summary>
        /// The area that all glyphs representing <see cref="UltraLiveTileViewLook.BadgeGlyphs"/> must fit in.
        /// </summary>
        [Browsable(false)]
        public Size BadgeGlyphAreaSize
        {
            get { return this.LogoImageAreaSize; }
        }

        internal Size BadgeGlyphSize
        {
            get
            {
                Size badgeGlyphAreaSize = this.BadgeGlyphAreaSize;
                // A badge glyph is half of its area in each direction, then forced to an odd
                // number of pixels by the helper call below.
                int badgeGlyphWidth = badgeGlyphAreaSize.Width / 2;
                int badgeGlyphHeight = badgeGlyphAreaSize.Height / 2;
                TileViewUtilities.MakeNumberOdd(ref badgeGlyphWidth, true);
                TileViewUtilities.MakeNumberOdd(ref badgeGlyphHeight, true);
                return new Size(badgeGlyphWidth, badgeGlyphHeight);
            }
        }

        #endregion // BadgeGlyphAreaSize

        #region LogoAreaHeight

        /// <summary>
        /// The area heigh that needs to be reserved at the bottom of a tile for rendering its logo and text.
        /// </summary>
        [Browsable(false)]
        public int LogoAreaHeight
        {
            // A third of a medium tile's height is reserved at the bottom for the logo and text.
            get { return this.TileSizeMedium.Height / 3; }
        }

        #endregion // LogoImageAreaSize

        #region SmallTileImageSize

        /// <summary>
        /// The maximum size of a logo image to be used for a small <see cref="UltraLiveTile"/>.
        /// </summary>
        [Browsable( false ) ]
		public Size SmallTileImageSize
		{
			get
			{
				int padding = 0;

                return this.GetSmallTileImageSize(out padding);
            }
        }

        internal Size GetSmallTileImageSize(out int padding)
        {
            int smallTileSize = this.TileSizeSmall;

            // The padding around a small tile's image is a fixed fraction of the tile size,
            // rounded up. The image gets what is left after padding on both sides.
            padding = (int)Math.Ceiling(smallTileSize / 4.666666507720947);
            // The image must fit inside the tile after padding is removed on both sides, so the
            // result is square and smaller than the tile.
            int smallImageSize = smallTileSize - (padding * 2);

            return new Size(smallImageSize, smallImageSize);
        }

        #endregion // SmallTileImageSize

        #region PaddingSmall

        internal int PaddingSmall
		{
			get
			{
				// The small padding is half the large one, but never less than one pixel.
				int paddingSmall = Math.Max( this.PaddingLarge / 2, 1 );

				return paddingSmall;
			}
		}

		#endregion // PaddingSmall

		#region PaddingLarge

		internal int PaddingLarge
		{
			get
			{
				// The large padding is the medium tile width divided by 7.5, truncated, with a
				// floor of one pixel.
				int paddingLarge = Math.Max( (int)(this.TileSizeMedium.Width / 7.5f), 1 );

				return paddingLarge;
			}
		}

		#endregion PaddingLarge

		#region HorizontalScrollBarHeight

		internal int HorizontalScrollBarHeight
		{
			get
			{
                UltraLiveTileView control = this.Control;

                UltraLiveTileViewScrollBarLook look = control != null ? control.ScrollBarLook : null;

                // If ScrollBarLook.HorizontalScrollBarHeight is positive use it rather than the system information
                // It has to be configured by the user programmatically.
                //
                if (look != null && look.HorizontalScrollBarHeight > 0)
                    return look.HorizontalScrollBarHeight;

				return ScaledSystemInformation.GetHorizontalScrollBarHeight(control);
            }
		}

		#endregion // HorizontalScrollBarHeight

		#region Control

		internal UltraLiveTileView Control
		{
			get
			{
				UltraLiveTileViewMetrics owner = this.Parent;
				// A metrics object not yet attached to an UltraLiveTileViewMetrics owner has no
				// control.
				if ( null == owner )
					return null;
				return owner.Control;
			}
		}

		#endregion // Control

		#region Notify

		internal virtual bool Notify
		{
			get
			{
				return true;
			}
		}

		#endregion // Notify

		#region GetTileSizeSmall

		internal virtual int GetTileSizeSmall( bool resolve )
		{
			// A zero field means "not set". With resolve it maps to this scale's table default,
			// and without resolve the raw zero is returned.
			if ( this.ShouldSerializeTileSizeSmall() == false && resolve )
				return (int)GetDefaultPropertyValue( this.GetResolutionScale(), PropertyIds.TileSizeSmall );

			return this._tileSizeSmall;
		}

		#endregion // GetTileSizeSmall

		#region GetTileSpacing

		internal virtual int GetTileSpacing( bool resolve )
		{
			if ( this.ShouldSerializeTileSpacing() == false && resolve )
				return (int)GetDefaultPropertyValue(this.GetResolutionScale(), PropertyIds.TileSpacing);

			return this._tileSpacing;
		}

		#endregion // GetTileSpacing

		#region GetGroupSpacing

		internal virtual int GetGroupSpacing( bool resolve )
		{
			if ( this.ShouldSerializeGroupSpacing() == false && resolve )
				return (int)GetDefaultPropertyValue(this.GetResolutionScale(), PropertyIds.GroupSpacing);

			return this._groupSpacing;
		}

		#endregion // GetGroupSpacing

		#region GetGroupFontSize

		internal virtual float GetGroupFontSize( bool resolve )
		{
			if ( this.ShouldSerializeGroupFontSize() == false && resolve )
				return (float)GetDefaultPropertyValue( this.GetResolutionScale(), PropertyIds.GroupFontSize );

			return this._groupFontSize;
		}

		#endregion // GetGroupFontSize

		#region GetGroupTextPadding

		internal virtual Padding GetGroupTextPadding( bool resolve )
		{
			// An unresolved read of an unset padding returns Padding.Empty, which the per-scale
			// override treats as "not set".
			if ( resolve == false && this._groupTextPadding.HasValue == false )
				return Padding.Empty;

			// This point is reached only when resolving or when a value is stored, so an unset
			// value here always maps to the default.
			if (this.ShouldSerializeGroupTextPadding() == false)
				return (Padding)GetDefaultPropertyValue( this.GetResolutionScale(), PropertyIds.GroupTextPadding );

			return this._groupTextPadding.Value;
		}

		#endregion // GetGroupTextPadding

		#region GetGroupAreaMargin

		internal virtual Padding GetGroupAreaMargin( bool resolve )
		{
			if ( resolve == false && this._groupAreaMargin.HasValue == false )
				return Padding.Empty;

			// As with the text padding, Padding.Empty is the unresolved "not set" answer, and a
			// resolved read supplies the scale's default margin.
			if ( this.ShouldSerializeGroupAreaMargin() == false && resolve )
				return (Padding)GetDefaultPropertyValue( this.GetResolutionScale(), PropertyIds.GroupAreaMargin );

			return this._groupAreaMargin.Value;
		}

		#endregion // GetGroupTextPadding

		#region GetResolutionScale

		internal virtual ResolutionScale GetResolutionScale()
		{
			return this.resolutionScale;
		}

		#endregion // GetResolutionScale

		#region SetResolutionScale

		internal virtual void SetResolutionScale( ResolutionScale value )
		{
			this.resolutionScale = value;
		}

		#endregion // SetResolutionScale

		#region Reset

		internal void Reset()
		{
			// Each reset goes through its own Reset method, so every stored value that gets
			// cleared raises its own notification.
			this.ResetTileFontSizes();
			this.ResetGroupFontSize();
			this.ResetGroupSpacing();
			this.ResetGroupTextPadding();
			this.ResetGroupAreaMargin();
			this.ResetTileSizeSmall();
			this.ResetTileSpacing();
			base.ResetTag();
		}

		#endregion // Reset

		#region ShouldSerialize

		/// <summary>
		/// This is true if any single metric or the tag has a stored value, so the whole object can
		/// be skipped when nothing was set.
		/// </summary>
		internal bool ShouldSerialize()
		{
			return this.ShouldSerializeTileFontSizes() ||
				this.ShouldSerializeGroupFontSize() ||
				this.ShouldSerializeGroupTextPadding() ||
				this.ShouldSerializeGroupSpacing() ||
				this.ShouldSerializeGroupAreaMargin() ||
				this.ShouldSerializeTileSizeSmall() ||
				this.ShouldSerializeTileSpacing() ||
				base.ShouldSerializeTag();
		}

		#endregion // ShouldSerialize

        #region ScalePadding

        /// <summary>
		/// Scales the specified Padding from this instance's <see cref="ResolutionScale"/> to the specified resolution scale.
		/// </summary>
		/// <param name="value">The Padding to scale.</param>
		/// <param name="resolutionScale">The destination resolution scale.</param>
		/// <returns>A scaled Padding.</returns>
        internal Padding ScalePadding(Padding value, ResolutionScale resolutionScale)
        {
            // The conversion starts from this instance's current scale, not from the scale the
            // value was stored under.
            return ResolutionIndependentMetrics.ScalePadding(value, this.ResolutionScale, resolutionScale);
        }

		/// <summary>
		/// Scales the specified Padding from the source resolution scale to the destination resolution scale.
		/// </summary>
		/// <param name="value">The Padding to scale.</param>
		/// <param name="source">The source resolution scale.</param>
		/// <param name="destination">The destination resolution scale.</param>
		/// <returns>A scaled Padding.</returns>
        static internal Padding ScalePadding(Padding value, ResolutionScale source, ResolutionScale destination)
        {
            int paddingTop = ResolutionIndependentMetrics.ScaleInteger(value.Top, source, destination);
            int paddingLeft = ResolutionIndependentMetrics.ScaleInteger(value.Left, source, destination);
            int paddingRight = ResolutionIndependentMetrics.ScaleInteger(value.Right, source, destination);
            int paddingBottom = ResolutionIndependentMetrics.ScaleInteger(value.Bottom, source, destination);

            // The Padding constructor takes left, top, right, bottom in that order, which is why
            // the arguments are rearranged from how they were computed.
            return new Padding(paddingLeft, paddingTop, paddingRight, paddingBottom);
        }

        #endregion // ScalePadding

        #region ScaleInteger

        /// <summary>
		/// Scales a size from this instance's resolution scale to the specified resolution scale.
		/// </summary>
		/// <param name="value">The integer to scale.</param>
		/// <param name="resolutionScale">The destination resolution scale.</param>
		/// <returns>A scaled size.</returns>
        internal int ScaleInteger(int value, ResolutionScale resolutionScale)
        {
            return ResolutionIndependentMetrics.ScaleInteger(value, this.resolutionScale, resolutionScale);
        }

		/// <summary>
		/// Scales a float from this instance's resolution scale to the specified resolution scale.
		/// </summary>
		/// <param name="value">The float to scale.</param>
		/// <param name="resolutionScale">The destination resolution scale.</param>
		/// <returns>A scaled size.</returns>
		internal float ScaleFloat( float value, ResolutionScale resolutionScale )
		{
			return ResolutionIndependentMetrics.ScaleFloat( value, this.resolutionScale, resolutionScale );
		}

		/// <summary>
		/// Scales a size for the source to the specified <see cref="ResolutionScale"/>
		/// </summary>
		/// <param name="value">The integer to scale.</param>
		/// <param name="source">The source resolution scale.</param>
		/// <param name="destination">The destination resolution scale.</param>
		/// <returns>A scaled size.</returns>
        static internal int ScaleInteger(int value, ResolutionScale source, ResolutionScale destination)
        {
            // The result is rounded up, not truncated, so a value that falls a hair short of a
            // whole number after a round trip is not lost. For example, 10 at 100% becomes 8 at
            // 80% (8.0), and 14 at 140% becomes 10 at 100%.
            return (int)Math.Ceiling(ResolutionIndependentMetrics.ScaleFloat(value, source, destination));
        }

		/// <summary>
		/// Scales a float from the source resolution scale to the destination resolution scale.
		/// </summary>
		/// <param name="value">The float to scale.</param>
		/// <param name="source">The source resolution scale.</param>
		/// <param name="destination">The destination resolution scale.</param>
		/// <returns>A scaled size.</returns>
        static internal float ScaleFloat(float value, ResolutionScale source, ResolutionScale destination)
        {
            // A zero value and an unchanged scale both come back untouched. Zero is the "not set"
            // marker for these metrics, so an unset value stays unset at every scale.
            if (value == 0 || source == destination)
                return value;

            // The conversion has two steps: first undo the source scale to get a 100% value, then
            // apply the destination scale. For example, 56 at 80% becomes 56 × 1.25 = 70, and 70 ×
            // 1.8 = 126 at 180%. These match the table defaults for those two levels.
            float scale = 1.0f;

            switch (source)
            {
                case ResolutionScale.Scale80Percent:
                    scale = 1.25f;
                    break;
                case ResolutionScale.Scale100Percent:
                    scale = 1.0f;
                    break;
                case ResolutionScale.Scale140Percent:
                    // This factor is a rounded reciprocal of 1.4, so going back to 100% lands just
                    // below the whole number. For example, 98 × 0.71428 = 69.99944, and
                    // ScaleInteger's ceiling turns that back into 70.
                    scale = 0.71428f;
                    break;
                case ResolutionScale.Scale180Percent:
					scale = 0.55555f;
                    break;
                default:
                    // An unrecognised source leaves the factor at 1.0, so the value is treated as
                    // if it were already at 100%.
                    TileViewUtilities.DebugFail_UnrecognizedConstant( typeof( ResolutionScale ), source.ToString() );
                    break;
            }

            float result = value * scale;
            switch (destination)
            {
                case ResolutionScale.Scale80Percent:
                    scale = 0.8f;
                    break;
                case ResolutionScale.Scale100Percent:
                    scale = 1.0f;
                    break;
                case ResolutionScale.Scale140Percent:
                    scale = 1.4f;
                    break;
                case ResolutionScale.Scale180Percent:
                    scale = 1.8f;
                    break;
                default:
                    // An unrecognised destination also leaves the previous factor in place, so the
                    // result is the 100% value.
                    TileViewUtilities.DebugFail_UnrecognizedConstant( typeof( ResolutionScale ), source.ToString() );
                    break;
            }

            return result * scale;
        }

        #endregion // ScaleInteger

        #region IPropChangeNotify.RaisePropChange

        void IPropChangeNotify.RaisePropChange( PropChangeInfo pci )
		{
			// Derived classes can turn off bubbling by overriding Notify. The base class always
			// reports changes.
			if ( this.Notify == false )
				return;

			// This expects to be attached to an UltraLiveTileViewMetrics owner. Parent is null for
			// any other notification target.
			this.Parent.BumpVersion();

			Object source = pci != null ? pci.Source : null;
			PropertyIds propId = PropertyIds.None;

            // Only a change coming from the font size set gets a specific property id. Any other
            // sub-object source is reported as PropertyIds.None.
            if ( source == this._tileFontSizes )
				propId = PropertyIds.TileFontSizes;

			// A change bubbling up from a sub-object is wrapped so this object becomes the source,
			// and the original change is kept as the inner change.
			if ( source != this )
			{
				TileViewUtilities.VerifyPropChange( this, propId, pci );

				pci = new PropChangeInfo( this, propId, pci );
			}

			// Without an owner the change stops here, after the version bump above.
			if ( this.notify != null )
				this.notify.RaisePropChange( pci );
		}

		#endregion // IPropChangeNotity.RaisePropChange

		#region IResolutionIndependentMetricsProvider.ResolutionIndependentMetrics

		ResolutionIndependentMetrics IResolutionIndependentMetricsProvider.ResolutionIndependentMetrics
		{
			get { return this; }
		}

		#endregion // IResolutionIndependentMetricsProvider.ResolutionIndependentMetrics

		#endregion // Internal methods
	}

	/// <summary>
	/// An object that represents ResolutionScale based metric values.
	/// </summary>
	/// <remarks>
	/// <para class="body"><see cref="ResolutionDependentMetrics"/> represents metric values that may differ depending on the <see cref="UltraLiveTileViewMetrics.CurrentResolutionScale"/>. The metrics for the current resolution scale can be obtained from the <see cref="UltraLiveTileViewMetrics.CurrentResolution"/> property nested_sub-object of the <see cref="UltraLiveTileViewMetrics"/> and the precisce metrices for each supported resolution scale are available fromthe classes returned by the <see cref="UltraLiveTileViewMetrics.Design80Percent"/>, <see cref="UltraLiveTileViewMetrics.Design100Percent"/>, <see cref="UltraLiveTileViewMetrics.Design140Percent"/>, or <see cref="UltraLiveTileViewMetrics.Design180Percent"/> properties.</para>
	/// </remarks>
	/// <seealso cref="ResolutionIndependentMetrics"/>
	/// <seealso cref="ResolutionScale"/>
	/// <seealso cref="UltraLiveTileViewMetrics"/>
	[Serializable]
	public class ResolutionDependentMetrics : ResolutionIndependentMetrics, IResolutionIndependentMetricsProvider, IPropChangeNotify
	{
		#region Creation, Destruction, and Serialization

		internal ResolutionDependentMetrics( ResolutionScale resolutionScale )
			: base( resolutionScale )
		{
		}

		#region Serialization

		internal void Initialize( UltraLiveTileViewMetrics parent )
		{
			// The parent is kept under its concrete type for AllResolutions lookups, and also
			// passed to the base class as the notification target.
			this.parent = parent;
			this.Initialize( (IPropChangeNotify)parent );
		}

		/// <summary>
		/// Constructor used when deserializing sub-objects.
		/// </summary>
		/// <param name="info">Serialized state information for an object.</param>
		/// <param name="context">Context for the serialization.</param>
		protected ResolutionDependentMetrics( SerializationInfo info, StreamingContext context )
			: base (info, context)
		{
		}

		#endregion // Serialization

		#endregion // Creation, Destruction, and Serialization

		#region Base class overrides

		#region ResolutionScale

		/// <summary>
		/// Returns the resolution scale for which the <see cref="ResolutionIndependentMetrics"/> instance was designed.
		/// </summary>
		/// <remarks>
		/// <p class="body">Use the <see cref="ResolutionScale"/> property to set or get the scale of the resolution for which the design-time <see cref="UltraLiveTileView"/> size and tile size were established. It is important to note that the <see cref="ResolutionScale"/> represents the resolution of the design-time environment, not the resolution of the run-time environment. If you set the <see cref="ResolutionScale"/> proeprty at run-time to a value that is different than that which was optimal for the design-time environment, you may have to compensate for someof that difference in the values of your run-time metric properties.</p>
		/// </remarks>
		/// <seealso cref="UltraLiveTileViewMetrics.AllResolutions"/>
		[Browsable( false ) ]
		[DesignerSerializationVisibility( DesignerSerializationVisibility.Hidden ) ]
		[EditorBrowsable( EditorBrowsableState.Never ) ]
		public override ResolutionScale ResolutionScale
		{
			get
			{
				return this.GetResolutionScale();
			}
			set
			{
				// A per-scale instance is tied to the scale it was constructed with, so
				// reassigning it is rejected.
				throw new NotSupportedException();
			}
		}

		#endregion // ResolutionScale

		#endregion // Base class overrides

		#region Members

		#region Non-Public

		private UltraLiveTileViewMetrics parent;

		#endregion //Non-Public

		#endregion //Members

		#region Base Class Overrides

		#region GetTileSizeSmall

		/// <summary>
		/// Resolution order for a per-scale instance: its own stored value first, then the
		/// AllResolutions value scaled from that object's scale, then the table default for this
		/// scale. For example, with AllResolutions at 100% holding 80, the 140% instance returns
		/// ceil(80 × 1.4) = 112.
		/// </summary>
		internal override int GetTileSizeSmall( bool resolve )
		{
			// Without a parent there is no AllResolutions to fall back on, so the base class
			// resolves straight to this scale's table default.
			if ( !resolve || this.ShouldSerializeTileSizeSmall() || this.parent == null )
				return base.GetTileSizeSmall( resolve );

			ResolutionIndependentMetrics allResolution = this.parent.AllResolutions;
			// Passing false returns the raw stored field, so zero here means AllResolutions has no
			// explicit value either.
			int sizeSmall = allResolution.GetTileSizeSmall(false);

			if ( sizeSmall == 0 )
				return (int)GetDefaultPropertyValue( this.ResolutionScale, PropertyIds.TileSizeSmall );

			sizeSmall = allResolution.ScaleInteger( sizeSmall, this.ResolutionScale );

			return sizeSmall;
		}

		#endregion // GetTileSizeSmall

		#region GetTileSpacing

		internal override int GetTileSpacing( bool resolve )
		{
			if ( !resolve || this.ShouldSerializeTileSpacing() || this.parent == null )
				return base.GetTileSpacing( resolve );

			ResolutionIndependentMetrics allResolution = this.parent.AllResolutions;
			int value = allResolution.GetTileSpacing( false );

			if ( value == 0 )
				return (int)GetDefaultPropertyValue( this.ResolutionScale, PropertyIds.TileSpacing );

			value = allResolution.ScaleInteger( value, this.ResolutionScale );

			return value;
		}

		#endregion // GetTileSpacing

		#region GetGroupSpacing

		internal override int GetGroupSpacing( bool resolve )
		{
			if ( !resolve || this.ShouldSerializeGroupSpacing() == true ||  this.parent == null )
				return base.GetGroupSpacing( resolve );

			ResolutionIndependentMetrics allResolution = this.parent.AllResolutions;
			int value = allResolution.GetGroupSpacing( false );

			if ( value == 0 )
				return (int)GetDefaultPropertyValue( this.ResolutionScale, PropertyIds.GroupSpacing );

			value = allResolution.ScaleInteger( value, this.ResolutionScale );

			return value;
		}

		#endregion // GetGroupSpacing

		#region GetGroupFontSize

		internal override float GetGroupFontSize( bool resolve )
		{
			if ( !resolve || this.ShouldSerializeGroupFontSize() || this.parent == null )
				return base.GetGroupFontSize( resolve );

			ResolutionIndependentMetrics allResolution = this.parent.AllResolutions;
			float value = allResolution.GetGroupFontSize( false );

			if ( value == 0 )
				return (float)GetDefaultPropertyValue( this.ResolutionScale, PropertyIds.GroupFontSize );

			// Font sizes are scaled as floats and never rounded, unlike the integer metrics.
			value = allResolution.ScaleFloat( value, this.ResolutionScale );

			return value;
		}

		#endregion // GetGroupFontSize

		#region GetGroupTextPadding

		internal override Padding GetGroupTextPadding( bool resolve )
		{
			if ( !resolve || this.ShouldSerializeGroupTextPadding() || this.parent == null  )
				return base.GetGroupTextPadding( resolve );

			ResolutionIndependentMetrics allResolution = this.parent.AllResolutions;
			Padding value = allResolution.GetGroupTextPadding( false );

			// Padding.Empty is the "not set" marker returned by the unresolved base getter. A
			// margin explicitly set to all zeros on AllResolutions therefore also falls through to
			// the default here.
			if ( value == Padding.Empty)
				return (Padding)GetDefaultPropertyValue( this.ResolutionScale, PropertyIds.GroupTextPadding );

			value = allResolution.ScalePadding( value, this.ResolutionScale );

			return value;
		}

		#endregion // GetGroupTextPadding

		#region GetGroupAreaMargin

		internal override Padding GetGroupAreaMargin( bool resolve )
		{
			if ( !resolve || this.ShouldSerializeGroupAreaMargin() || this.parent == null )
				return base.GetGroupAreaMargin( resolve );

			ResolutionIndependentMetrics allResolution = this.parent.AllResolutions;
			Padding value = allResolution.GetGroupAreaMargin( false );

			// Padding.Empty stands for "not set" here as well, in the same way as for the group
			// text padding.
			if ( value == Padding.Empty )
				return (Padding)GetDefaultPropertyValue( this.ResolutionScale, PropertyIds.GroupAreaMargin );

			value = allResolution.ScalePadding( value, this.ResolutionScale );

			return value;
		}

		#endregion // GetGroupAreaMargin

		#endregion // Base Class Overrides

		#region IResolutionIndependentMetricsProvider.ResolutionIndependentMetrics

		ResolutionIndependentMetrics IResolutionIndependentMetricsProvider.ResolutionIndependentMetrics
		{
			// A per-scale instance returns the shared AllResolutions object, not itself. This is
			// null until Initialize has been called.
			get { return this.parent != null ? this.parent.AllResolutions : null; }
		}

		#endregion // IResolutionIndependentMetricsProvider.ResolutionIndependentMetrics
	}

	[TypeConverter(typeof(ExpandableObjectConverter))]
	public class MultiResolutionTileSizeSet : MultiResolutionPropertySet<int>
	{
		internal MultiResolutionTileSizeSet( int[] defaultValues )
        : base( defaultValues )
		{
		}

		protected override void VerifyPropertyValue(ResolutionScale resolutionScale, int value)
		{
			// Tile sizes must be positive. Zero and negative values are rejected with a localized
			// message that includes the value.
			if (value <= 0)
				throw new Exception(Infragistics.Shared.SR.GetString("MultiResolutionTileSizeSet_InvalidSize", value));
		}
	}
}
