/*
 * Keeps a live tile's frames in three size-specific collections (medium, wide, large), each
 * created on first access, and tracks a separate current frame index per size. The owner's tile
 * and its resolved size select which collection and index slot are current. IncrementFrame
 * advances and wraps that index and returns the next frame's interval and animation;
 * GetAnimationInfo reports the previous and current frame pair. Change notifications from the
 * collections are mapped to property ids, make the control's frame manager re-verify the tile, and
 * are passed up to the owner. A culture-specific subclass is keyed by its culture name, gets its
 * owner from its containing collection and adds the name to the serialized data.
 */
using System;
using System.ComponentModel;
using Infragistics.Shared;
using System.Runtime.Serialization;
using System.Security.Permissions;
using System.Security;
using Infragistics.Shared.Serialization;

namespace Infragistics.Win.UltraWinLiveTileView
{
    /// <summary>
	/// Represents the frames of a live tile for each tile size.
	/// </summary>
	[Serializable()]
	[TypeConverter(typeof(ExpandableObjectConverter))]
    public class LiveTileView : KeyedObjectBase, System.Runtime.Serialization.ISerializable
    {
        #region Members

        /// <summary>
        /// Each stays null until its property getter or the deserialization constructor creates it,
        /// so the ShouldSerialize and Has checks can treat null as having no frames.
        /// </summary>
        private MediumFramesCollection mediumFrames;
        private WideFramesCollection wideFrames;
        private LargeFramesCollection largeFrames;

        /// <summary>
        /// Supplies the tile whose CurrentSizeResolved picks the current collection and index slot;
        /// it may be null, as the culture-specific constructor passes null.
        /// </summary>
        private ITileViewOwner owner;
        
        /// <summary>
        /// One remembered index per size, addressed through IndexFromTileSize: slot 0 is medium, 1
        /// is wide, 2 is large. A stored value can exceed a collection that later shrank, which is
        /// why the CurrentFrameIndex getter clamps it.
        /// </summary>
        private int[] currentFrameIndex = new int[3] { 0, 0, 0 };
        /// <summary>
        /// When it has a value, CurrentFrameIndex returns it as is, for every size and without
        /// clamping, until ClearCurrentFrameIndexOverride sets it back to null.
        /// </summary>
        private int? currentFrameIndexOverride = null;

        #endregion Members

        #region Constructor

        internal LiveTileView(ITileViewOwner owner)
        {
            this.Initialize(owner);
        }

        /// <summary>
        /// Only the owner is replaced; the frame collections and stored indexes are kept.
        /// </summary>
        internal void Initialize(ITileViewOwner owner)
        {
            this.owner = owner;
        }

        #endregion Constructor

        #region Properties

        #region Owner
        /// <summary>
        /// Virtual so a subclass can take the owner from somewhere else; the culture-specific
        /// override ignores the setter.
        /// </summary>
        internal virtual ITileViewOwner Owner
        {
            get { return this.owner; }
            set { this.owner = value; }
        }
        #endregion // Owner

        #region Public Properties

        #region MediumFrames

        [LocalizedDescription("LD_LiveTileView_MediumFrames")]
		[LocalizedCategory("LC_Misc")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public MediumFramesCollection MediumFrames
        {
			get
            {
                // Reading the property is enough to create an empty collection, passing this view
                // to it.
                if ( this.mediumFrames == null )
                {
					// create a mediumFrames collection
					this.mediumFrames = new MediumFramesCollection( this );
                }

                return this.mediumFrames;
            }
        }

		/// <summary>
		/// Returns true if the MediumFrames collection needs to be serialized.
		/// </summary>
		protected bool ShouldSerializeMediumFrames()
		{
			// A collection that was never read, or that is empty, is left out of serialization.
			return ( null != this.mediumFrames && this.mediumFrames.Count > 0 );
		}

		/// <summary>
		/// Used for resetting the culture specific medium frames.
		/// </summary>
		protected void ResetMediumFrames()
		{
			// Clears the items but keeps the collection instance; nothing is created when it is
			// still null.
			if ( null != this.mediumFrames )
				this.mediumFrames.Clear();
		}

		#endregion // Medium Frames

        /// <summary>
        /// Unlike reading MediumFrames, this check never creates the collection; it is true only
        /// when the collection exists and holds at least one item.
        /// </summary>
        internal bool HasMediumFrames { get { return ShouldSerializeMediumFrames(); } }

        #region WideFrames

        [LocalizedDescription("LD_LiveTileView_WideFrames")]
        [LocalizedCategory("LC_Misc")]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        public WideFramesCollection WideFrames
        {
            get
            {
                if ( null == this.wideFrames )
                    this.wideFrames = new WideFramesCollection( this );

                return this.wideFrames;
            }
        }

        /// <summary>
		/// Returns true if the <see cref="LiveTileView.WideFrames"/> collection needs to be serialized.
		/// </summary>
		protected bool ShouldSerializeWideFrames()
		{
			return ( null != this.wideFrames && this.wideFrames.Count > 0 );
		}

		/// <summary>
		/// Used for resetting the current culture wide frames.
		/// </summary>
		protected void ResetWideFrames()
		{
			if ( null != this.wideFrames )
				this.wideFrames.Clear();
		}

        internal bool HasWideFrames { get { return ShouldSerializeWideFrames(); } }

        #endregion // WideFrames

        #region LargeFrames

        [LocalizedDescription("LD_LiveTileView_LargeFrames")]
        [LocalizedCategory("LC_Misc")]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        public LargeFramesCollection LargeFrames
        {
            get
            {
                if ( null == this.largeFrames )
                    this.largeFrames = new LargeFramesCollection( this );

                return this.largeFrames;
            }
        }

        /// <summary>
		/// Returns true if the <see cref="LiveTileView.LargeFrames"/> collection needs to be serialized.
		/// </summary>
		protected bool ShouldSerializeLargeFrames()
		{
			return ( null != this.largeFrames && this.largeFrames.Count > 0 );
		}

		/// <summary>
		/// Used for resetting the current culture large frames.
		/// </summary>
		protected void ResetLargeFrames()
		{
			if ( null != this.largeFrames )
				this.largeFrames.Clear();
		}

        internal bool HasLargeFrames { get { return ShouldSerializeLargeFrames(); } }

        #endregion // LargeFrames

        #endregion Public Properties

        #region Internal and Private Properties

        /// <summary>
        /// With no owner the medium frames are used. Small maps to null, which means there are no
        /// frames to show, and every other size value, Large included, falls to the default branch
        /// and gets LargeFrames.
        /// </summary>
        internal IFramesCollection CurrentFrames
        {
            get
            {
                if ( this.owner == null )
                    return this.MediumFrames;

                TileSize currentSize = this.owner.Tile.CurrentSizeResolved;

                switch ( currentSize )
                { 
                    case TileSize.Wide:
                        return this.WideFrames;
                    case TileSize.Medium:
                        return this.MediumFrames;
                    case TileSize.Small:
                        return null;
                    default:
                        return this.LargeFrames;
                }
            }
        }

        /// <summary>
        /// Returns null when there is no owner, even though CurrentFrames would fall back to medium
        /// frames, and also for the small size; otherwise the collection resolves content at the
        /// current frame index.
        /// </summary>
        internal LiveTileContentBase CurrentContent
        {
            get
            {
                if ( this.owner == null )
                    return null;

                var frames = this.CurrentFrames;
                if ( frames == null )
                    return null;

                return frames.GetContent( this.CurrentFrameIndex );
            }
        }

        internal int CurrentFrameIndex
        {
            get
            {
                // The override is returned before any tile or bounds check, so it can be out of
                // range; CurrentFrame clamps again for that reason.
                if ( this.currentFrameIndexOverride != null )
                    return (int)this.currentFrameIndexOverride;

                // The owner's tile must be a LiveTile; any other tile, or no owner, gives index 0.
                LiveTile tile = this.owner != null ? ( this.owner.Tile as LiveTile ) : null;

                if ( tile == null )
                    return 0;              

                var index = this.currentFrameIndex[IndexFromTileSize(tile.CurrentSizeResolved)];

                var frames = this.CurrentFrames;
                var count = frames != null ? frames.Count : 0;
                // Clamps the stored slot into the collection: a stored 5 with 3 frames gives
                // Min(5, 2) = 2; with 0 frames Min(5, -1) = -1, which Max raises to 0.
                return Math.Max( Math.Min( index, count - 1 ), 0 );
            }
            // Writes the slot for the tile's current size and ignores the override; without a
            // LiveTile owner the value is dropped.
            private set
            {
                LiveTile tile = this.owner != null ? (this.owner.Tile as LiveTile) : null;
                if (tile != null)
                    this.currentFrameIndex[IndexFromTileSize(tile.CurrentSizeResolved)] = value;
            }
        }

        /// <summary>
        /// Returns null when there is no collection or it is empty.
        /// </summary>
        internal ITileFrame CurrentFrame
        {
            get
            {
                var frames = this.CurrentFrames;
                if ( frames == null || frames.Count == 0 )
                    return null;

                var index = this.CurrentFrameIndex;
                index = Math.Max( 0, index );
                // Clamping again covers an override index: an override of 7 with 3 frames gives
                // Min(7, 2) = 2.
                index = Math.Min( index, frames.Count - 1 );

                return frames.GetFrame( index );
            }
        }

        /// <summary>
        /// While set, the override replaces the per-size index for reading the current frame,
        /// content and animation info.
        /// </summary>
        internal void SetCurrentFrameIndexOverride( int value )
        {
            this.currentFrameIndexOverride = value;
        }

        internal void ClearCurrentFrameIndexOverride()
        {
            this.currentFrameIndexOverride = null;
        }
        #endregion // Internal and Private Properties

        #endregion Properties

        #region Methods

        #region OnObjectPropChanged
       
        /// <summary>
		/// Called when the object contained by this object property changed other than by one of its own properties changing.
		/// </summary>
		/// <param name="propChange">Property change notification object</param>
		protected override void OnObjectPropChanged(PropChangeInfo propChange)
		{
			// Sends a change to this object's own contained object through the same path as
			// sub-object changes.
			this.RaisePropChange( propChange );
		}

		internal void RaisePropChange(PropChangeInfo propChange)
		{
			this.OnSubObjectPropChanged( propChange );
		}

		/// <summary>
		/// Called when a sub object notified its owner about a property change.
		/// </summary>
		/// <param name="propChange">Property change notification object</param>
		protected override void OnSubObjectPropChanged(PropChangeInfo propChange)
		{
			base.OnSubObjectPropChanged( propChange );

			Enum propEnum;

			// The source is compared by reference with each collection; any other source, this
			// view included, is reported as KeyedObjectTag.
			if (propChange.Source == this.mediumFrames)
                propEnum = PropertyIds.MediumFrames;
            else if (propChange.Source == this.wideFrames)
                propEnum = PropertyIds.WideFrames;
            else if (propChange.Source == this.largeFrames)
                propEnum = PropertyIds.LargeFrames;
            else
                propEnum = PropertyIds.KeyedObjectTag;

            // Only notifications that came from another object are verified.
            if (propChange.Source != this)
                TileViewUtilities.VerifyPropChange(this, propEnum, propChange);

            // Only frame collection changes make the control's frame manager re-check the tile at
            // the current time; this is skipped when there is no LiveTile or control, or while the
            // control is initializing.
            if( propEnum.Equals( PropertyIds.MediumFrames ) || propEnum.Equals( PropertyIds.WideFrames ) || propEnum.Equals( PropertyIds.LargeFrames ) )
            {
                var owner = this.Owner;
                var tile = owner != null ? ( owner.Tile as LiveTile ) : null;
                var control = tile != null ? tile.Control : null;

                if(control != null && control.IsInitializing == false)
                    control.FrameManager.VerifyTile(tile, DateTime.Now);
            }

			if (this.owner != null)
			{
				// Wraps the original change with this view as source and the mapped id, so the
				// owner can tell which collection changed. This test uses the owner field, while
				// the verification above used the virtual Owner property; in the subclass the two
				// can differ.
				propChange = new PropChangeInfo(this, propEnum, propChange);
				this.owner.RaisePropChange(propChange);
			}
		}

		#endregion // OnObjectPropChanged

        #region ResetFrames
        /// <summary>
        /// Validates the start index; no frames are modified.
        /// </summary>
        public void ResetFrames()
        {
            // Passes a start of 0, which always passes the check in the overload.
            this.ResetFrames( 0 );
        }

        /// <summary>
        /// Validates the provided start index; no frames are modified.
        /// </summary>
        /// <param name="startAt">The index of the first frame</param>
        public void ResetFrames( int startAt )
        {
            if ( startAt < 0 )
                throw new IndexOutOfRangeException();
        }
        #endregion // ResetFrames

        #region Reset
        /// <summary>
        /// Indicates if any properties of the object have been modified from their original values and therefore need to be serialized
        /// </summary>
        /// <returns></returns>
        protected internal virtual bool ShouldSerialize()
        {
            return this.ShouldSerializeHelper();
        }

        /// <summary>
        /// True as soon as the tag or any of the three collections has something to serialize;
        /// later checks are skipped once one is true.
        /// </summary>
        internal virtual bool ShouldSerializeHelper(bool typeConverter = false)
        {
            return this.ShouldSerializeTag() ||
                this.ShouldSerializeMediumFrames() ||
                this.ShouldSerializeWideFrames() ||
                this.ShouldSerializeLargeFrames();
        }

        /// <summary>
        /// Resets all of the IFrameCollections
        /// </summary>
        protected internal virtual void Reset()
        {
            // Each collection is cleared in place if it exists, then the tag is reset.
            this.ResetMediumFrames();
            this.ResetWideFrames();
            this.ResetLargeFrames();
            this.ResetTag();
        }
        #endregion // Reset

        /// <summary>
        /// Maps a size to a slot of currentFrameIndex. Small, and any value not listed, returns -1;
        /// Small also goes through the debug-fail helper.
        /// </summary>
        internal static int IndexFromTileSize( TileSize size )
        {
            int ret = -1;
            switch ( size )
            {
                case TileSize.Small:
                    TileViewUtilities.DebugFail_UnrecognizedConstant(typeof(TileSize), size.ToString());
                    break;
                case TileSize.Medium:
                    ret = 0;
                    break;
                case TileSize.Wide:
                    ret = 1;
                    break;
                case TileSize.Large:
                    ret = 2;
                    break;
            }
            return ret;
        }
        /// <summary>
        /// Moves to the next frame and wraps: with 3 frames and index 2, the next index is 3, which
        /// is at least 3, so it becomes 0. Returns that frame's interval and gives its animation.
        /// While an override is set, the read uses the override but the write goes to the per-size
        /// slot, so the reported index does not change until the override is cleared.
        /// </summary>
        internal System.TimeSpan IncrementFrame( out TileFrameAnimation animation )
        {
            animation = TileFrameAnimation.None;

            var frames = this.CurrentFrames;
            if ( frames == null )
                return System.TimeSpan.Zero;

            var index = this.CurrentFrameIndex;
            index++;
            if ( index >= frames.Count )
                index = 0;

            var frame = frames.GetFrame( index );
            var interval = frame != null ? frame.Interval : System.TimeSpan.Zero;
            // A missing frame reports None with a zero interval, as does a null collection,
            // which returns early.
            animation = frame != null ? frame.Animation : TileFrameAnimation.None;

            // Store it after even if it has not changed since the index could have been 
            // auto corrected in CurrentFrameIndex along with updating the cache index there.
            this.CurrentFrameIndex = index;

            return interval;
        }

        /// <summary>
        /// Gives the transition into the current frame: endFrame is the current index and
        /// startFrame the one before it, wrapping. With 4 frames and index 0, start is 3 and end is
        /// 0. With no frames both are -1, with one frame both are 0, and both of these cases return
        /// false.
        /// </summary>
        internal bool GetAnimationInfo( out int startFrame, out int endFrame, out TileFrameAnimation animation )
        {
            animation = TileFrameAnimation.None;
            startFrame = endFrame = -1;

            var frames = this.CurrentFrames;
            var count = frames != null ? frames.Count : 0;

            if ( count == 0 )
                return false;
            else if ( count == 1 )
            {
                startFrame = endFrame = 0;
                return false;
            }

            var maxIndex = count - 1;
            
            endFrame = this.CurrentFrameIndex;
            startFrame = endFrame == 0 ? maxIndex : endFrame - 1;

            animation = frames.GetFrame( endFrame ).Animation;

            // True only when the end frame has an animation other than None; the indexes are set
            // either way.
            return animation != TileFrameAnimation.None;
        }

        #endregion Methods

        #region Serialization

        /// <summary>
        /// Constructor used during deserialization.
        /// </summary>
        /// <param name="info">Serialization information</param>
        /// <param name="context">Streaming context</param>
        protected LiveTileView( SerializationInfo info, StreamingContext context )
        {
            // Reads every entry and ignores names it does not know. Each collection is created
            // from the stream and attached to this view through Initialize. The owner is not set
            // here, and the per-size indexes start at 0 from the field initializer.
            SerializationInfoEnumerator enumerator = info.GetEnumerator();
            while ( enumerator.MoveNext() )
            {
                SerializationEntry entry = enumerator.Current;
                switch ( entry.Name )
                {
                    case "MediumFrames":
                        this.mediumFrames = Utils.DeserializeProperty( entry, typeof(MediumFramesCollection), null ) as MediumFramesCollection;
                        this.mediumFrames.Initialize( this );
                        break;
                    case "WideFrames":
                        this.wideFrames = Utils.DeserializeProperty( entry, typeof(WideFramesCollection), null ) as WideFramesCollection;
                        this.wideFrames.Initialize( this );
                        break;
                    case "LargeFrames":
                        this.largeFrames = Utils.DeserializeProperty( entry, typeof(LargeFramesCollection), null ) as LargeFramesCollection;
                        this.largeFrames.Initialize( this );
                        break;
                    case "Tag":
                        this.DeserializeTag( entry );
                        break;
                }
            }
        }

        /// <summary>
        /// Stores the serializable properties of the object.
        /// </summary>
        /// <param name="info">Serialization information</param>
        /// <param name="context">Streaming context</param>
        protected virtual void GetObjectData( SerializationInfo info, StreamingContext context )
        {
            // Writes only non-empty collections, and the tag only when it needs serializing, under
            // the same names the deserialization constructor reads.
            if ( this.ShouldSerializeMediumFrames() )
                Utils.SerializeProperty( info, "MediumFrames", this.mediumFrames );

            if ( this.ShouldSerializeWideFrames() )
                Utils.SerializeProperty( info, "WideFrames", this.wideFrames );

            if ( this.ShouldSerializeLargeFrames() )
                Utils.SerializeProperty( info, "LargeFrames", this.largeFrames );

            if ( this.ShouldSerializeTag() )
                this.SerializeTag( info );
        }

        // prevent anyone else from inheriting all the interfaces ISerializeable
        //         
        void System.Runtime.Serialization.ISerializable.GetObjectData(
            System.Runtime.Serialization.SerializationInfo info,
            System.Runtime.Serialization.StreamingContext context)
        {
            // Routes through the virtual method so the culture-specific override adds its culture
            // name.
            this.GetObjectData(info, context);
        }

        #endregion // Serialization
    }

    #region CultureSpecificLiveTileView
    /// <summary>
    /// The culture specific LiveTileView
    /// </summary>
    [Serializable()]
    [TypeConverter(typeof(CultureSpecificLiveTileView.CultureSpecificLiveTileViewTypeConverter))]
    public class CultureSpecificLiveTileView : LiveTileView,
        Infragistics.Win.UltraWinLiveTileView.Designer.ISupportShouldSerializeHelper
    {
        #region Constructor

        /// <summary>
        /// Checks the name and stores it as the object's key; the owner field stays null because
        /// Owner is resolved from the containing collection.
        /// </summary>
        public CultureSpecificLiveTileView( string cultureName )
            : base((ITileViewOwner)null)
        {
            TileViewUtilities.VerifyCultureName( cultureName );
            this.SetInternalKey( cultureName, true );
        }

        #endregion Constructor

        #region Properties

        #region CultureName
        [Browsable(false)]
        [LocalizedDescription("LD_CultureSpecificStaticTileView_CultureName")]
        [LocalizedCategory("LC_Misc")]
        public string CultureName
        {
            // The culture name is the key set in the constructor or during deserialization.
            get { return this.GetInternalKey(); }
        }

        #endregion // CultureName

        #region Culture
        [Browsable( false )]
        [DesignerSerializationVisibility( DesignerSerializationVisibility.Hidden )]
        public System.Globalization.CultureInfo Culture
        {
            get
            {
                // CultureInfo.GetCultureInfo throws CultureNotFoundException for a name it does
                // not recognize.
                return System.Globalization.CultureInfo.GetCultureInfo( this.CultureName );
            }
        }
        #endregion // Culture

        #region Owner
        internal override ITileViewOwner Owner
        {
            // The containing collection serves as owner when it implements ITileViewOwner, and
            // null otherwise; assignments are discarded.
            get { return this.Collection as ITileViewOwner; }
            set { }
        }

        #endregion // Owner

        #endregion Properties
         
        #region Methods

        #region ShouldSerialize
        /// <summary>
        /// Indicates if any properties of the object have been modified from their original values and therefore need to be serialized
        /// </summary>
        /// <returns></returns>
        protected internal override bool ShouldSerialize()
        {
            // Reports true even when the view has no frames or tag, unlike the base check.
            return true;
        }

        bool Infragistics.Win.UltraWinLiveTileView.Designer.ISupportShouldSerializeHelper.ShouldSerializeHelper( bool typeConverter )
        {
            // The designer helper still gets the content-based result of the base class.
            return this.ShouldSerializeHelper( typeConverter );
        }
        #endregion // ShouldSerialize

        #region ToString
        public override string ToString()
        {
            // Shows the culture's display name in place of the type name.
            System.Globalization.CultureInfo culture = this.Culture;
            if ( culture != null )
                return culture.DisplayName;

            return base.ToString();
        }
        #endregion // ToString
                
        #endregion // Methods

        #region Serialization

        /// <summary>
        /// Constructor used during deserialization.
        /// </summary>
        /// <param name="info">Serialization information</param>
        /// <param name="context">Streaming context</param>
        protected CultureSpecificLiveTileView( SerializationInfo info, StreamingContext context )
            : base( info, context )
        {
            // The base constructor has already read the frames and tag; this second pass over the
            // same entries reads only CultureName and sets the key.
            SerializationInfoEnumerator enumerator = info.GetEnumerator();
            while ( enumerator.MoveNext() )
            {
                SerializationEntry entry = enumerator.Current;
                if ( entry.Name == "CultureName" )
                {
                    string cultureName = Utils.DeserializeProperty( entry, typeof(string), null ) as string;
                    this.SetInternalKey( cultureName, true );
                }
            }
        }

        /// <summary>
        /// Stores the serializable properties of the object.
        /// </summary>
        /// <param name="info">Serialization information</param>
        /// <param name="context">Streaming context</param>
        protected override void GetObjectData( SerializationInfo info, StreamingContext context )
        {
            base.GetObjectData( info, context );
            // The culture name is always written, after the base class's conditional entries.
            Utils.SerializeProperty( info, "CultureName", this.CultureName );
        }

        #endregion // Serialization

        #region CultureSpecificLiveTileViewTypeConverter
        /// <summary>
        /// Adds the culture name as a string constructor argument, so instance descriptors match
        /// the public constructor that takes the name.
        /// </summary>
        public sealed class CultureSpecificLiveTileViewTypeConverter :
            Infragistics.Win.UltraWinLiveTileView.Designer.InstanceDescriptorExpandableTypeConverterBase<CultureSpecificLiveTileView>
        {
            internal override System.Collections.Generic.List<Type> GetConstructorParamTypes()
            {
                var list = base.GetConstructorParamTypes();
                list.Add( typeof(string) );
                return list;
            }
            internal override System.Collections.Generic.List<object> GetConstructorParamValues( CultureSpecificLiveTileView item )
            {
                var list = base.GetConstructorParamValues( item );
                // The key holds the culture name, the same value CultureName returns.
                list.Add( item.GetInternalKey() );
                return list;
            }
        }
        #endregion // CultureSpecificLiveTileViewTypeConverter
    }
    #endregion // CultureSpecificLiveTileView
}
