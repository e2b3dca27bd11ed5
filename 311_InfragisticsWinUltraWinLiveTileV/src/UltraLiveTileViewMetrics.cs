using System;
using System.ComponentModel;
using System.Drawing;
using System.Runtime.Serialization;
using System.Windows.Forms;

using Infragistics.Shared;
using Infragistics.Shared.Serialization;
using Infragistics.Win.UltraWinLiveTileView.Internal;

using PointF = System.Drawing.PointF;

namespace Infragistics.Win.UltraWinLiveTileView
{
	#region UltraLiveTileViewMetrics

	/// <summary>
	/// An MRPS that provides access to the values of the metrics (aka appearance properties) and performs appropriate inheritance logic.
	/// </summary>
	[Serializable()]
	[TypeConverter(typeof(ExpandableObjectConverter))]
	public class UltraLiveTileViewMetrics : MultiResolutionPropertySet<ResolutionDependentMetrics>, ISerializable, IPropChangeNotify
	{
		#region Fields

		private UltraLiveTileView control;
		private ResolutionIndependentMetrics allResolutions;
		private CollapsedModeMetrics collapsedModeMetrics;
		/// <summary>
		/// Every collapsed-mode size is this factor times the Scale100Percent value, truncated to
		/// int. For example, a TileSizeSmall of 70 gives a collapsed small tile of (int)(70 * 0.2)
		/// = 14.
		/// </summary>
		private double collapsedModeScaleFactor = 0.2f;
		private int version;
		private float applicationBarButtonFontSize;

		#endregion  // Fields

		#region Constructor

		internal UltraLiveTileViewMetrics(UltraLiveTileView control)
			: base(new ResolutionDependentMetrics[4])
		{
			this.Initialize(control);
		}

		#endregion  // Constructor

		#region Non-PublicOverrides

		internal void Initialize(UltraLiveTileView control)
		{
			this.control = control;
		}

		/// <summary>
		/// Gets the LiveTileView to which this instance of metrics belongs
		/// </summary>
		internal UltraLiveTileView Control { get { return this.control; } }

		internal Internal.Metrics Internal
		{
			get
			{
				return this.control.InternalMetrics;
			}
		}

		#endregion  // Non-PublicOverrides

		#region Base Class Overrides

		#region OnDispose

		protected override void OnDispose(ResolutionScale resolutionScale)
		{
			ResolutionDependentMetrics item = this[resolutionScale, false];

			// Detaches the item from this parent so its later changes are no longer routed here.
			if (item != null)
				item.Initialize(null);
		}

		#endregion  // OnDispose

		#region DeserializeItem

		protected override ResolutionDependentMetrics DeserializeItem(SerializationEntry entry, ResolutionScale resolutionScale)
		{
			ResolutionDependentMetrics item = Utils.DeserializeProperty(entry, typeof(ResolutionDependentMetrics), null) as ResolutionDependentMetrics;

			// Deserialized items must be re-attached to this parent, or their property changes
			// would not reach the control.
			if (item != null)
				item.Initialize(this);

			return item;
		}

		#endregion  // DeserializeItem

		#region OnObjectPropChanged

		protected override void OnObjectPropChanged(Infragistics.Shared.PropChangeInfo propChange)
		{
			this.OnSubObjectPropChanged(propChange);
		}

		#endregion // OnObjectPropChanged

		#region OnSubObjectPropChanged

		/// <summary>
		/// A change from any sub-object is wrapped as a Metrics change with this object as its
		/// source, so the control sees a single entry point.
		/// </summary>
		protected override void OnSubObjectPropChanged(Infragistics.Shared.PropChangeInfo propChange)
		{
			// Really, this should be raised by each underlying MultiResolutionPropertySet class. However, given the
			// lack of references to those classes, it's a lot easier to grab the propchange info from the sub-object
			// and propagate the call from here.

			// rename the thing in the way that the parent would know this information
			((IPropChangeNotify)this).RaisePropChange(new PropChangeInfo(this, PropertyIds.Metrics, propChange));
		}

		#endregion // OnSubObjectPropChanged

		#region Reset
		
		protected override void Reset(ResolutionScale resolutionScale)
		{
			ResolutionDependentMetrics item = this[resolutionScale, false];

			if (item != null)
				item.Reset();
		}

		internal override void Reset()
		{
			base.Reset();

			// Only an existing instance is reset. Going through the getter here would create an
			// empty one just to reset it.
			if (this.allResolutions != null)
				this.ResetAllResolutions();

			this.ResetApplicationBarButtonFontSize();
			this.ResetTag();
		}

		#endregion  // Reset

		#region ShouldSerialize
		internal override bool ShouldSerialize(ResolutionScale resolutionScale)
		{
			ResolutionDependentMetrics item = this[resolutionScale, false];
			return (item != null && item.ShouldSerialize());
		}

		internal override bool ShouldSerialize()
		{
			return base.ShouldSerialize() ||
				this.ShouldSerializeAllResolutions() ||
				this.ShouldSerializeApplicationBarButtonFontSize() ||
				this.ShouldSerializeTag();
		}

		#endregion

		#region Version_Get
		internal int Version
		{
			get { return this.version; }
		}

		/// <summary>
		/// The caller keeps its own copy of the version. A mismatch updates that copy and returns
		/// false once, and later calls return true until BumpVersion runs again.
		/// </summary>
		internal bool VersionEquals(ref int value)
		{
			var current = this.Version;

			if (value == current)
				return true;

			value = current;
			return false;
		}

		internal void BumpVersion()
		{
			this.version++;
		}
		#endregion  // Version_Get

		/// <summary>
		/// Always reports read-only to the base property set.
		/// </summary>
		protected override bool ReadOnly
		{
			get { return true; }
		}

		#endregion	// Base Class Overrides

		#region Properties

		#region AllResolutions

		/// <summary>
		/// Returns/sets a value used for all resolutions that do not have ResolutionDependentProperties associated with them.
		/// </summary>
		[LocalizedDescription("LD_UltraLiveTileViewMetrics_AllResolutions")]
		[LocalizedCategory("LC_Behavior")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public ResolutionIndependentMetrics AllResolutions
		{
			get
			{
				// Created lazily at Scale100Percent. GetFontSize relies on this scale when
				// converting AllResolutions values to other scales.
				if (this.allResolutions == null)
				{
					this.allResolutions = new ResolutionIndependentMetrics(ResolutionScale.Scale100Percent);
					this.allResolutions.Initialize(this);
				}

				return this.allResolutions;
			}
		}

		protected bool ShouldSerializeAllResolutions()
		{
			return this.allResolutions != null && this.allResolutions.ShouldSerialize();
		}

		protected void ResetAllResolutions()
		{
			if (this.allResolutions != null)
				this.allResolutions.Reset();
		}

		#endregion // AllResolutions

		#region Collapsed 

		/// <summary>
		/// Gets the TileSize when the control is displayed in Collapsed mode
		/// </summary>
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public int TileSizeSmallCollapsed
		{
			get
			{
				// TFS 174008 - Use the Scale100% instance since that is what is used to calculate the geometry
				return (int)(this[ResolutionScale.Scale100Percent].TileSizeSmall * this.collapsedModeScaleFactor);
			}
		}

		/// <summary>
		/// Gets the TileSize when the control is displayed in Collapsed mode
		/// </summary>
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public Size TileSizeMediumCollapsed
		{
			get
			{
				// TFS 174008 - We need to compute the MediumCollapsed size since the ratio between 
				// Small and Medium is off when the collapsed Small size is rounded down

				var tileSizeSmall = this.TileSizeSmallCollapsed;
				// The medium size is derived from the already-truncated collapsed small size and
				// spacing rather than by scaling the full medium size. This keeps the
				// small-to-medium proportion consistent after rounding down. The wide and large
				// getters below follow the same rule.
				var tileSpacing = this.TileSpacingCollapsed;
				return TileViewUtilities.GetTileSizeMedium(tileSizeSmall, tileSpacing);
			}
		}

		/// <summary>
		/// Gets the TileSize when the control is displayed in Collapsed mode
		/// </summary>
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public Size TileSizeWideCollapsed
		{
			get
			{
				// TFS 174008 - We need to compute the WideCollapsed size since the ratio between 
				// Small and Wide is off when the collapsed Small size is rounded down

				var tileSizeSmall = this.TileSizeSmallCollapsed;
				var tileSpacing = this.TileSpacingCollapsed;
				return TileViewUtilities.GetTileSizeWide(tileSizeSmall, tileSpacing);
			}
		}

		/// <summary>
		/// Gets the TileSize when the control is displayed in Collapsed mode
		/// </summary>
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public Size TileSizeLargeCollapsed
		{
			get
			{
				// TFS 174008 - We need to compute the LargeCollapsed size since the ratio between 
				// Small and Large is off when the collapsed Small size is rounded down

				var tileSizeSmall = this.TileSizeSmallCollapsed;
				var tileSpacing = this.TileSpacingCollapsed;
				return TileViewUtilities.GetTileSizeLarge(tileSizeSmall, tileSpacing);
			}
		}

		/// <summary>
		/// Gets the TileSpacing when the control is displayed in Collapsed mode
		/// </summary>
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public int TileSpacingCollapsed
		{
			get
			{
				// TFS 174008 - Use the Scale100% instance since that is what is used to calculate the geometry
				return (int)(this[ResolutionScale.Scale100Percent].TileSpacing * this.collapsedModeScaleFactor);
			}
		}

		/// <summary>
		/// Gets the GroupSpacing when the control is displayed in Collapsed mode
		/// </summary>
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public int GroupSpacingCollapsed
		{
			get
			{
				// TFS 174008 - Use the Scale100% instance since that is what is used to calculate the geometry
				return (int)(this[ResolutionScale.Scale100Percent].GroupSpacing * this.collapsedModeScaleFactor);
			}
		}

		/// <summary>
		/// Gets the ImageSize when the control is displayed in Collapsed mode
		/// </summary>
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public Size ImageSizeCollapsed
		{
			get
			{
				int unused;
				// Only the size is wanted here, so the centering padding is discarded.
				return this.GetImageSizeCollapsed(out unused);
			}
		}

		/// <summary>
		/// Gets the image size and the padding value used for centering the image when in Collapsed mode.
		/// </summary>
		/// <param name="padding">The amount of padding that is used for centering the ImageElement.</param>
		/// <returns></returns>
		internal Size GetImageSizeCollapsed(out int padding)
		{
			// TFS 174008 - We need to compute this size based on the computed TileSizeSmallCollapsed metric
			var tileSizeSmall = this.TileSizeSmallCollapsed;

			Size imageSize;
			// Padding is the collapsed small size scaled again by the same factor. For example, 14
			// gives (int)2.8 = 2 padding, so the image is 12x12. The Max below keeps the size at
			// least 1 when the collapsed tile truncates to 0 or 1.
			padding = (int)(tileSizeSmall * this.collapsedModeScaleFactor);

			// Account for Padding.
			var size = tileSizeSmall - padding;

			// Make sure that no dimensions are zero.
			size = Math.Max(size, 1);
			imageSize = new Size(size, size);

			return imageSize;
		}


		#endregion // Collapsed 

		#region ApplicationBar

		/// <summary>
		/// Gets the ApplicationBarHeight
		/// </summary>
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public int ApplicationBarHeight
		{
			get
			{
				// TFS 174008 - This is a 'fixed' dimension, see TileView.xaml:
				// ApplicationBarTemplate has a fixed height of 88

				return 88;
			}
		}

		/// <summary>
		/// Gets the size of the buttons in the ApplicationBar
		/// </summary>
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public Size ApplicationBarButtonSize
		{
			get
			{
				// TFS 174008 - This metric is the return value from 'LiveTileView.GetBoundingRect'

				return new Size(100, 88);
			}
		}

		/// <summary>
		/// Gets or sets the FontSize to use to display the ApplicationBar button text.
		/// </summary>
		[LocalizedDescription("LD_UltraLiveTileViewMetrics_ApplicationBarButtonFontSize")]
		[LocalizedCategory("LC_Behavior")]
		public float ApplicationBarButtonFontSize
		{
			get
			{ 
				// A value of 0 or below means "not set". The getter then reports the Small tile
				// text size at 100%, which is the size used when bar buttons overflow into the
				// menu button.
				return this.applicationBarButtonFontSize > 0 
					? this.applicationBarButtonFontSize 
					// When ApplicationBar buttons overflow into the MenuButton, the text is displayed with the 'Small' FontSize
					: this.GetFontSize(ResolutionScale.Scale100Percent, TileTemplateTextSize.Small);
			}

			set
			{
				// Change notification is raised only when the value actually differs, so repeated
				// sets do not trigger relayout.
				if (value != this.applicationBarButtonFontSize)
				{
					this.applicationBarButtonFontSize = value;

					this.NotifyPropChange(PropertyIds.ApplicationBarButtonFontSize);
				}
			}
		}

		protected bool ShouldSerializeApplicationBarButtonFontSize()
		{
			return this.applicationBarButtonFontSize != 0;
		}

		protected void ResetApplicationBarButtonFontSize()
		{
			// Resetting stores 0, which ShouldSerializeApplicationBarButtonFontSize treats as the
			// default, so a reset value is not persisted.
			this.ApplicationBarButtonFontSize = 0;
		}

		/// <summary>
		/// Gets the padding between the text and the edges of the ApplicationBar button (10 pixels left and right, 2 pixels top and bottom)
		/// </summary>
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public Padding ApplicationBarTextPadding
		{
			get
			{
				// TFS 174008 - This is a 'fixed' dimension, see TileView.xaml:
				// ApplicationBarButtonTemplate/Grid.Margin = 10,2,10,2

				return new Padding(10, 2, 10, 2);
			}
		}

		#endregion // ApplicationBar
		#endregion	// Properties

		#region Methods

		#region Public Methods

		#region Indexer

		/// <summary>
		/// Returns a <see cref="ResolutionDependentMetrics"/> for the specified resolution scale
		/// </summary>
		public ResolutionDependentMetrics this [ResolutionScale resolutionScale]
		{
			get { return this[resolutionScale, true]; }
		}

		#endregion  // Indexer

		#endregion	// Public Methods

		#region Internal/Private Methods

		#region Current

		/// <summary>
		/// Returns the current metrics for the control's current resolution scale
		/// </summary>
		internal ResolutionIndependentMetrics Current
		{
			get
			{
				return this.GetCurrent(this.control.Expanded);
			}
		}

		internal ResolutionIndependentMetrics GetCurrent(bool expanded)
		{
			// Collapsed mode ignores the resolution scale entirely and always uses the single
			// collapsed metrics object.
			if (expanded == false)
				return this.CollapsedModeMetrics;
			
			// Without an owning control, the system's current resolution scale is used instead.
			var resolutionScale = this.control != null ? this.control.ResolutionScale : TileViewUtilities.CurrentResolutionScale;
			return this[resolutionScale];
		}

		private CollapsedModeMetrics CollapsedModeMetrics
		{
			get
			{
				if (this.collapsedModeMetrics == null)
				{
					this.collapsedModeMetrics = new CollapsedModeMetrics(this);
				}

				return this.collapsedModeMetrics;
			}
		}

		internal void ResetCollapsedModeMetrics()
		{
			if (this.collapsedModeMetrics != null)
			{
				// The collapsed metrics are disposed and cleared so that the next access rebuilds
				// them from the current values.
				this.collapsedModeMetrics.Dispose();
				this.collapsedModeMetrics = null;
			}
		}

		internal double CollapsedModeScaleFactor
		{
			get { return this.collapsedModeScaleFactor; }
		}

		#endregion // Current

		// TFS176589/TFS176590
		#region InitializeResolutionDependentObject
		protected override ResolutionDependentMetrics Create(ResolutionScale resolutionScale)
		{
			// Returns null when an item already exists for this scale. Otherwise it returns a new
			// item already attached to this parent.
			ResolutionDependentMetrics instance = null;
			ResolutionDependentMetrics item = this[resolutionScale, false];

			if (item == null)
			{
				instance = new ResolutionDependentMetrics(resolutionScale);
				instance.Initialize(this);
			}

			return instance;
		}
		#endregion InitializeResolutionDependentObject

		#region GetFontSize
		internal float GetFontSize(ResolutionScale resolutionScale, TileTemplateTextSize size)
		{
			float result = 0.0f;

			ResolutionDependentMetrics instance01 = this[resolutionScale, false];
			ResolutionIndependentMetrics instance02 = this.allResolutions;

			FontSizeSet[] tileFontSettings = new FontSizeSet[]
			{
				instance01 != null && instance01.HasTileFontSizes ? instance01.TileFontSizes : null,
				instance02 != null && instance02.HasTileFontSizes ? instance02.TileFontSizes : null
			};

			// Index 0 is the resolution-specific set and index 1 is AllResolutions. The first set
			// that has an explicit value for this text size wins, so a per-resolution value always
			// overrides AllResolutions.
			for (int tileIndex = 0; tileIndex <= 1; tileIndex++)
			{
				// TFS 163912 - In addition, we need to verify the ShouldSerialize flag for the specific font size
				if (tileFontSettings[tileIndex] != null &&
					tileFontSettings[tileIndex].ShouldSerialize(size))
				{
					result = tileFontSettings[tileIndex][size];

					// if it comes from 'AllResolutions' then we need to scale the value to the current resolution scale
					if (tileIndex == 1)
					{
						// AllResolutions values are stored at that instance's own scale, which is
						// Scale100Percent when created through the getter. They are converted to
						// the requested scale here.
						result = ResolutionIndependentMetrics.ScaleFloat(result, instance02.ResolutionScale, resolutionScale);
					}

					break;
				}
			}

			// use the default if the value wasn't set in either the 'AllResolutions' or the resolution dependent
			if (result == 0)
			{
				result = FontSizeSet.GetDefaultValues(resolutionScale)[(int)size];
			}

			// The DPI adjustment is applied after defaults and overrides alike, so both are
			// treated as 96-DPI pixel values. This line requires a non-null control, unlike
			// GetCurrent, which tolerates a null control.
			if (this.control.DpiAware)
				this.AdjustFontSizeForDpi(ref result);

			return result;
		}

		private void AdjustFontSizeForDpi(ref float fontSize)
		{
			UltraLiveTileViewMetrics.AdjustFontSizeForDpi(this.control, ref fontSize);
		}

		internal static void AdjustFontSizeForDpi(UltraLiveTileView control, ref float fontSize)
		{
			// Our default metric values for font size are defined based off of client pixels for DPI = 96 for FontStyle.Regular.
			// Custom metric values should be treated in the same manner, however, changing the Font size of the control has a nice scaling side-effect when DPI = 96
			//
			// We want to alter the font size when the DPI is not 96 to compensate for the scaling applied to the text.
			// For example, if DPI == 192, then we would halve the fontsize. This also affects ApplicationBar button fontsize.
			// The end result of altering the font sizes through these metrics is what you see in the Designer 
			// as well as the MeasureElement class being tweaked in the TileSize computations.
			using (Graphics g = control.CreateGraphics())
			{
				var dpi = g.DpiY;
				// Multiplying by 96 / DPI shrinks the font on high-DPI displays. For example, a 12
				// pt size at 120 DPI becomes 9.6, and at 192 DPI it becomes 6.
				double ratio = 96f / dpi;
				fontSize = (float)(fontSize * ratio);
			}
		}
		#endregion GetFontSize

		#region GetImageSize
		internal Size GetImageSize(ResolutionScale resolutionScale, TileImageSize size, Size? naturalSize = null)
		{
			// Passing true creates the per-scale instance if it does not exist, so this method
			// always has metrics to read.
			var instance = this[resolutionScale, true];
			var tileSizeMediumMetrics = instance.TileSizeMedium;
			var tileSizeLargeMetrics = instance.TileSizeLarge;

			var mediumWidth = tileSizeMediumMetrics.Width;
			var largeWidth = tileSizeLargeMetrics.Width;

			var tileSpacing = instance.TileSpacing;

			var width = 0;
            var height = 0;
            switch (size)
			{
				case TileImageSize.None:
					width = height = 0;
					break;
				case TileImageSize.ImageCollectionMain:
					// Integer division truncates throughout this switch. With a medium width of
					// 150 and spacing of 10, the results are: ImageCollectionMain 160x150,
					// ImageCollectionSmall 75x75, Small80x80 80x80 and SmallPortrait 60x80.
					width = (mediumWidth + tileSpacing);
					height = mediumWidth;
					break;
				case TileImageSize.ImageCollectionSmall:
					width = mediumWidth / 2;
					height = mediumWidth / 2;
					break;
				case TileImageSize.Small80x80:
					width = (mediumWidth + tileSpacing) / 2;
					height = (mediumWidth + tileSpacing) / 2;
					break;
				case TileImageSize.Small:
					// TFS 163210 - The size of the small image is provided by the metrics
					// for the current resolution scale.
					int collapseMode = 0;
					var smallImageSize = instance.GetSmallTileImageSize(out collapseMode);
					width = smallImageSize.Width;
					height = smallImageSize.Height;
					break;
				case TileImageSize.SmallPortrait:
					height = (mediumWidth + tileSpacing) / 2;
					width = (height * 3) / 4;
					break;
				case TileImageSize.Medium:
					width = height = mediumWidth;
					break;
				case TileImageSize.Wide:
					// The wide image spans two medium tiles plus the gap between them. With a
					// width of 150 and spacing of 10, that is 310x150.
					width = (mediumWidth * 2) + tileSpacing;
					height = mediumWidth;
					break;
				case TileImageSize.Large:
					width = height = largeWidth;
					break;
				case TileImageSize.LargeImageCollection:
					// Calculate a button size that will allow 4 for every 1 from ImageCollectionMain.
					width = (int)Math.Ceiling((double)largeWidth / 4.0);
					height = width;
					break;
				// TFS 163210
				case TileImageSize.Small60x60:
					// With a medium width of 150, Small60x60 is 60x60 and Small45x65 is 45x64,
					// because (int)(150 * 0.4333) truncates 64.995.
					width = (int)(mediumWidth * 0.4f);
					height = (int)(mediumWidth * 0.4f);
					break;
				case TileImageSize.Small45x65:
					width = (int)(mediumWidth * 0.3f);
					height = (int)(mediumWidth * 0.4333f);
					break;
				// An unrecognized value reports a debug failure and yields a 0x0 size.
				default:
					TileViewUtilities.DebugFail_UnrecognizedConstant(typeof(TileImageSize), size.ToString());
					break;
			}

			var imageSize = new Size(width, height);

			return imageSize;
		}
		#endregion GetImageSize
        #region SerializeMethods

        #region GetObjectData

        protected override void GetObjectData(SerializationInfo info, StreamingContext context)
        {
            base.GetObjectData(info, context);

            if (this.ShouldSerializeAllResolutions())
                Utils.SerializeProperty(info, "AllResolutions", this.allResolutions);

            if (this.ShouldSerializeApplicationBarButtonFontSize())
                Utils.SerializeProperty(info, "ApplicationBarButtonFontSize", this.applicationBarButtonFontSize);
        }

        void ISerializable.GetObjectData(SerializationInfo info, StreamingContext context)
        {
            this.GetObjectData(info, context);
        }

        #endregion  // GetObjectData

        #region Constructors

        /// <summary>
        /// This constructor does not set the owning control. Initialize must be called before
        /// anything that reads the control, such as Current, GetFontSize or MeasureString.
        /// </summary>
        protected UltraLiveTileViewMetrics(SerializationInfo info, StreamingContext context)
            : base(info, context, new ResolutionDependentMetrics[4])
        {
            // there are no old settings at this time so we will use the serialization info to initialize a MRPS object
            // itself
            SerializationInfoEnumerator en = info.GetEnumerator();

            while (en.MoveNext())
            {
                SerializationEntry entry = en.Current;

                switch (entry.Name)
                {
                    case "AllResolutions":
                        this.allResolutions = Utils.DeserializeProperty(entry, typeof(ResolutionIndependentMetrics), null) as ResolutionIndependentMetrics;
                        // The restored AllResolutions instance is attached to this parent, just
                        // like newly created ones.
                        this.allResolutions.Initialize(this);
                        break;

                    case "ApplicationBarButtonFontSize":
                        this.applicationBarButtonFontSize = (float)Utils.DeserializeProperty(entry, typeof(float), (float)0);
                        break;
                }
            }
        }

        #endregion  // Constructors

        #endregion  // SerializeMethods

		#region TFS 171438 - MeasureString

		internal Size MeasureString(string text, Font font, int? constrainingWidth = null, int? maxLines = null)
		{
			// A Graphics is created and disposed on each call, so measurement requires the control
			// to be able to create one.
			using (var graphics = this.control.CreateGraphics())
			{
				return this.Internal.MeasureString(graphics, text, font, constrainingWidth, maxLines);
			} 
		}

		#endregion // TFS 171438 - MeasureString

		#endregion	// Internal/Private Methods

		#endregion	// Methods 

		#region IPropChange Members

		void IPropChangeNotify.RaisePropChange(PropChangeInfo pci)
		{
			var ctl = this.control;
			PropertyIds id = PropertyIds.None;

			var source = pci != null ? pci.Source : null;

			if (source is ResolutionIndependentMetrics)
			{
				id = PropertyIds.AllResolutions;
			} else 
			{
				var m = source as ResolutionDependentMetrics;

				if (m != null)
				{
					id = FromResolutionScale(m.ResolutionScale);
				}
			}

			// A change raised by this object itself is passed on unchanged. Changes from
			// sub-objects are wrapped with an id for AllResolutions, for their resolution scale,
			// or None when the source is unrecognized.
			if (source != this)
			{
				// in case we missed one...
				TileViewUtilities.VerifyPropChange(this, id, pci);
				pci = new PropChangeInfo(this, id, pci);
			}

			((IPropChangeNotify)ctl).RaisePropChange(pci);

		}

		#endregion
	}
	#endregion

}
