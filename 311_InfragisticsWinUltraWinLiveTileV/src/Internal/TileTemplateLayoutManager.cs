/*
 * Turns live tile template content into positioned drawing elements. For each medium, wide or
 * large template it returns a list of text and image elements whose bounds are measured from the
 * tile's top-left corner. A public GetElements overload per tile size switches on the content's
 * Template value and hands the content, cast to its concrete class, to one private builder for
 * that template; the From Template overloads first build default content through CreateContent.
 * Every builder reads the control's current ResolutionScale and Metrics for tile sizes, padding,
 * image sizes and fonts, and most stack elements downward from a running location. Nothing is
 * cached between calls, so each call starts from the control's metrics as they are at that moment.
 */
namespace Infragistics.Win.UltraWinLiveTileView.Internal
{
    using System.Collections.Generic;

    using System.Drawing;
    using System.Windows.Forms;

    /// <summary>
    /// Keeps only a reference to its owning control and recomputes every layout on demand. Because
    /// no sizes are cached here, a change to the control's scale or metrics shows up in the next
    /// GetElements call without any invalidation step.
    /// </summary>
    internal class TileTemplateLayoutManager
    {
        #region Private Members

        /// <summary>
        /// The owning control, read for its ResolutionScale and Metrics by every property and
        /// builder; assigned once in the constructor and never replaced afterwards.
        /// </summary>
        private UltraLiveTileView control; 

        #endregion // Private Members

        #region Constructor
        /// <summary>
        /// Stores the control as given with no null check; a null control would only surface later,
        /// when a property or builder first dereferences it.
        /// </summary>
        internal TileTemplateLayoutManager(UltraLiveTileView control)
        {
            this.control = control;
        }
        #endregion // Constructor

        #region Properties

        #region ResolutionScale
        /// <summary>
        /// Forwards the control's scale on every read. Builders copy it into a local at their
        /// start, so one call measures all of its elements against the same scale value.
        /// </summary>
        private ResolutionScale ResolutionScale
        {
            get { return this.control.ResolutionScale; }
        }
        #endregion // ResolutionScale

        #region PaddingSmall
        /// <summary>
        /// Half of PaddingLarge using integer division, so an odd value rounds down: a PaddingLarge
        /// of 11 gives 5. Several builders halve this again into a local paddingTiny, turning 5
        /// into 2.
        /// </summary>
        private int PaddingSmall
        {
            get { return this.PaddingLarge / 2; }
        }
        #endregion // PaddingSmall

        #region PaddingLarge
        /// <summary>
        /// Comes from Metrics.Current, whereas tile sizes, logo sizes and fonts are looked up by
        /// the explicit scale; padding therefore follows whichever metrics set is current.
        /// </summary>
        private int PaddingLarge
        {
            get { return this.control.Metrics.Current.PaddingLarge; }
        }
        #endregion // PaddingLarge

        #endregion // Properties

        #region Methods

        #region Private

        #region ScaleInteger
        /// <summary>
        /// Converts a value expressed at 100 percent into the control's current scale through
        /// ResolutionIndependentMetrics; the target handed on is this.ResolutionScale.
        /// </summary>
        private int ScaleInteger(int value, ResolutionScale destination)
        {
            return ResolutionIndependentMetrics.ScaleInteger(value, ResolutionScale.Scale100Percent, this.ResolutionScale);
        }
        #endregion // ScaleInteger

        #endregion // Private

        #region Public

        #region GetElements
        #region Medium
        /// <summary>
        /// Chooses the medium builder from the content's Template value, not from its runtime type,
        /// so the content must be an instance of the class matching that value: the as cast yields
        /// null for any other class. A Template value with no case leaves elements null, and null
        /// is returned rather than an empty list.
        /// </summary>
        public List<LiveTileContentElementBase> GetElements(LiveTileMediumTemplateContentBase content)
        {
            // The content is dereferenced here first, so a null argument fails before any dispatch
            // happens.
            TileTemplateMedium template = content.Template;

            List<LiveTileContentElementBase> elements = null;

            // Each case passes the content on cast to the class of the same name; the builder then
            // reads that class's typed text and image fields.
            switch (template)
            {
                case TileTemplateMedium.TileMediumBlock:
                    elements = this.GetElements_TileMediumBlock(content as TileMediumBlock);
                    break;
                case TileTemplateMedium.TileMediumText01:
                    elements = this.GetElements_TileMediumText01(content as TileMediumText01);
                    break;
                case TileTemplateMedium.TileMediumText02:
                    elements = this.GetElements_TileMediumText02(content as TileMediumText02);
                    break;
                case TileTemplateMedium.TileMediumText03:
                    elements = this.GetElements_TileMediumText03(content as TileMediumText03);
                    break;
                case TileTemplateMedium.TileMediumText04:
                    elements = this.GetElements_TileMediumText04(content as TileMediumText04);
                    break;
                case TileTemplateMedium.TileMediumImage:
                    elements = this.GetElements_TileMediumImage(content as TileMediumImage);
                    break;
            }

            // Either the builder's fresh list or null when the switch matched nothing.
            return elements;
        }
        #endregion // Medium

        #region Wide
        /// <summary>
        /// Dispatches wide content in the same way as the medium overload: by Template value, with
        /// the content cast to the matching class and null returned for an unlisted value.
        /// </summary>
        public List<LiveTileContentElementBase> GetElements(LiveTileWideTemplateContentBase content)
        {
            // Read before the switch, so a null content argument fails here.
            TileTemplateWide template = content.Template;

            List<LiveTileContentElementBase> elements = null;

            // The builders fall into plain text, block-and-text, small-image-and-text, full image,
            // image collection and image-with-caption groups; each case maps to exactly one
            // builder.
            switch (template)
            {
                case TileTemplateWide.TileWideText01:
                    elements = this.GetElements_TileWideText01(content as TileWideText01);
                    break;
                case TileTemplateWide.TileWideText02:
                    elements = this.GetElements_TileWideText02(content as TileWideText02);
                    break;
                case TileTemplateWide.TileWideText03:
                    elements = this.GetElements_TileWideText03(content as TileWideText03);
                    break;
                case TileTemplateWide.TileWideText04:
                    elements = this.GetElements_TileWideText04(content as TileWideText04);
                    break;
                case TileTemplateWide.TileWideText05:
                    elements = this.GetElements_TileWideText05(content as TileWideText05);
                    break;
                case TileTemplateWide.TileWideText06:
                    elements = this.GetElements_TileWideText06(content as TileWideText06);
                    break;
                case TileTemplateWide.TileWideText07:
                    elements = this.GetElements_TileWideText07(content as TileWideText07);
                    break;
                case TileTemplateWide.TileWideText08:
                    elements = this.GetElements_TileWideText08(content as TileWideText08);
                    break;
                case TileTemplateWide.TileWideText09:
                    elements = this.GetElements_TileWideText09(content as TileWideText09);
                    break;
                case TileTemplateWide.TileWideText10:
                    elements = this.GetElements_TileWideText10(content as TileWideText10);
                    break;
                case TileTemplateWide.TileWideText11:
                    elements = this.GetElements_TileWideText11(content as TileWideText11);
                    break;
                case TileTemplateWide.TileWideBlockAndText01:
                    elements = this.GetElements_TileWideBlockAndText01(content as TileWideBlockAndText01);
                    break;
                case TileTemplateWide.TileWideBlockAndText02:
                    elements = this.GetElements_TileWideBlockAndText02(content as TileWideBlockAndText02);
                    break;
                case TileTemplateWide.TileWideSmallImageAndText01:
                    elements = this.GetElements_TileWideSmallImageAndText01(content as TileWideSmallImageAndText01);
                    break;
                case TileTemplateWide.TileWideSmallImageAndText02:
                    elements = this.GetElements_TileWideSmallImageAndText02(content as TileWideSmallImageAndText02);
                    break;
                case TileTemplateWide.TileWideSmallImageAndText03:
                    elements = this.GetElements_TileWideSmallImageAndText03(content as TileWideSmallImageAndText03);
                    break;
                case TileTemplateWide.TileWideSmallImageAndText04:
                    elements = this.GetElements_TileWideSmallImageAndText04(content as TileWideSmallImageAndText04);
                    break;
                case TileTemplateWide.TileWideSmallImageAndText05:
                    elements = this.GetElements_TileWideSmallImageAndText05(content as TileWideSmallImageAndText05);
                    break;
                case TileTemplateWide.TileWideImage:
                    elements = this.GetElements_TileWideImage(content as TileWideImage);
                    break;
                case TileTemplateWide.TileWideImageCollection:
                    elements = this.GetElements_TileWideImageCollection(content as TileWideImageCollection);
                    break;
                case TileTemplateWide.TileWideImageAndText01:
                    elements = this.GetElements_TileWideImageAndText01(content as TileWideImageAndText01);
                    break;
                case TileTemplateWide.TileWideImageAndText02:
                    elements = this.GetElements_TileWideImageAndText02(content as TileWideImageAndText02);
                    break;
            }

            // Null when the Template value has no case above.
            return elements;
        }
        #endregion // Wide

        #region Large
        /// <summary>
        /// Dispatches large content by Template value, following the same rules as the medium and
        /// wide overloads.
        /// </summary>
        public List<LiveTileContentElementBase> GetElements(LiveTileLargeTemplateContentBase content)
        {
            // Read first, so a null content argument fails before the switch.
            TileTemplateLarge template = content.Template;

            List<LiveTileContentElementBase> elements = null;

            switch (template)
            {
                case TileTemplateLarge.TileLargeBlockAndText01:
                    elements = this.GetElements_TileLargeBlockAndText01(content as TileLargeBlockAndText01);
                    break;
                case TileTemplateLarge.TileLargeBlockAndText02:
                    elements = this.GetElements_TileLargeBlockAndText02(content as TileLargeBlockAndText02);
                    break;
                case TileTemplateLarge.TileLargeImage:
                    elements = this.GetElements_TileLargeImage(content as TileLargeImage);
                    break;
                case TileTemplateLarge.TileLargeImageAndText01:
                    elements = this.GetElements_TileLargeImageAndText01(content as TileLargeImageAndText01);
                    break;
                case TileTemplateLarge.TileLargeImageAndText02:
                    elements = this.GetElements_TileLargeImageAndText02(content as TileLargeImageAndText02);
                    break;
                case TileTemplateLarge.TileLargeImageAndTextOverlay01:
                    elements = this.GetElements_TileLargeImageAndTextOverlay01(content as TileLargeImageAndTextOverlay01);
                    break;
                case TileTemplateLarge.TileLargeImageAndTextOverlay02:
                    elements = this.GetElements_TileLargeImageAndTextOverlay02(content as TileLargeImageAndTextOverlay02);
                    break;
                case TileTemplateLarge.TileLargeImageAndTextOverlay03:
                    elements = this.GetElements_TileLargeImageAndTextOverlay03(content as TileLargeImageAndTextOverlay03);
                    break;
                case TileTemplateLarge.TileLargeImageCollectionAndText01:
                    elements = this.GetElements_TileLargeImageCollectionAndText01(content as TileLargeImageCollectionAndText01);
                    break;
                case TileTemplateLarge.TileLargeImageCollectionAndText02:
                    elements = this.GetElements_TileLargeImageCollectionAndText02(content as TileLargeImageCollectionAndText02);
                    break;
                case TileTemplateLarge.TileLargeImageCollection:
                    elements = this.GetElements_TileLargeImageCollection(content as TileLargeImageCollection);
                    break;
                case TileTemplateLarge.TileLargeSmallImagesAndTextList01:
                    elements = this.GetElements_TileLargeSmallImagesAndTextList01(content as TileLargeSmallImagesAndTextList01);
                    break;
                case TileTemplateLarge.TileLargeSmallImagesAndTextList02:
                    elements = this.GetElements_TileLargeSmallImagesAndTextList02(content as TileLargeSmallImagesAndTextList02);
                    break;
                case TileTemplateLarge.TileLargeSmallImagesAndTextList03:
                    // TileLargeSmallImagesAndTextList03 content is laid out by
                    // GetElements_TileLargeImageCollectionAndText03, whose parameter is that list
                    // class; the List04 case below pairs the same way.
                    elements = this.GetElements_TileLargeImageCollectionAndText03(content as TileLargeSmallImagesAndTextList03);
                    break;
                case TileTemplateLarge.TileLargeSmallImagesAndTextList04:
                    elements = this.GetElements_TileLargeImageCollectionAndText04(content as TileLargeSmallImagesAndTextList04);
                    break;
                case TileTemplateLarge.TileLargeText01:
                    elements = this.GetElements_TileLargeText01(content as TileLargeText01);
                    break;
                case TileTemplateLarge.TileLargeText02:
                    elements = this.GetElements_TileLargeText02(content as TileLargeText02);
                    break;
                case TileTemplateLarge.TileLargeText03:
                    elements = this.GetElements_TileLargeText03(content as TileLargeText03);
                    break;
                case TileTemplateLarge.TileLargeText04:
                    elements = this.GetElements_TileLargeText04(content as TileLargeText04);
                    break;
                case TileTemplateLarge.TileLargeText05:
                    elements = this.GetElements_TileLargeText05(content as TileLargeText05);
                    break;
                case TileTemplateLarge.TileLargeText06:
                    elements = this.GetElements_TileLargeText06(content as TileLargeText06);
                    break;
                case TileTemplateLarge.TileLargeText07:
                    elements = this.GetElements_TileLargeText07(content as TileLargeText07);
                    break;
                case TileTemplateLarge.TileLargeText08:
                    elements = this.GetElements_TileLargeText08(content as TileLargeText08);
                    break;
                case TileTemplateLarge.TileLargeTextList01:
                    elements = this.GetElements_TileLargeTextList01(content as TileLargeTextList01);
                    break;
                case TileTemplateLarge.TileLargeTextList02:
                    elements = this.GetElements_TileLargeTextList02(content as TileLargeTextList02);
                    break;
                case TileTemplateLarge.TileLargeTextList03:
                    elements = this.GetElements_TileLargeTextList03(content as TileLargeTextList03);
                    break; 
            }

            // Null when no case matched the Template value.
            return elements;
        }
        #endregion // Large

        #region From Template
        /// <summary>
        /// Builds default content for the template and lays it out, so the elements reflect
        /// whatever field values a new content object starts with rather than any caller-supplied
        /// content.
        /// </summary>
        internal List<LiveTileContentElementBase> GetElements(TileTemplateMedium template)
        {
            // CreateContent returns null for a value it does not list, and that null goes straight
            // to GetElements, which reads content.Template.
            LiveTileMediumTemplateContentBase content = this.CreateContent(template);
            return this.GetElements(content);
        }

        /// <summary>
        /// Wide counterpart: new default content for the template, then the wide GetElements
        /// dispatch.
        /// </summary>
        internal List<LiveTileContentElementBase> GetElements(TileTemplateWide template)
        {
            LiveTileWideTemplateContentBase content = this.CreateContent(template);
            return this.GetElements(content);
        }

        /// <summary>
        /// Large counterpart: new default content for the template, then the large GetElements
        /// dispatch.
        /// </summary>
        internal List<LiveTileContentElementBase> GetElements(TileTemplateLarge template)
        {
            LiveTileLargeTemplateContentBase content = this.CreateContent(template);
            return this.GetElements(content);
        }
        #endregion // From Template
        #endregion // GetElements

        #region Create
        #region Medium
        /// <summary>
        /// Maps each medium template value to a new instance of the content class of the same name,
        /// so the object holds whatever defaults its constructor sets. An unlisted value returns
        /// null.
        /// </summary>
        internal LiveTileMediumTemplateContentBase CreateContent(TileTemplateMedium template)
        {
            LiveTileMediumTemplateContentBase content = null;
            switch (template)
            {
                case TileTemplateMedium.TileMediumBlock:
                    content = new TileMediumBlock();
                    break;
                case TileTemplateMedium.TileMediumText01:
                    content = new TileMediumText01();
                    break;
                case TileTemplateMedium.TileMediumText02:
                    content = new TileMediumText02();
                    break;
                case TileTemplateMedium.TileMediumText03:
                    content = new TileMediumText03();
                    break;
                case TileTemplateMedium.TileMediumText04:
                    content = new TileMediumText04();
                    break;
                case TileTemplateMedium.TileMediumImage:
                    content = new TileMediumImage();
                    break;
            }

            // Null when the template value matched no case.
            return content;
        }
        #endregion // Medium

        #region Wide
        /// <summary>
        /// Maps each wide template value to a new content instance of the same name; an unlisted
        /// value returns null. The case list matches the one in the wide GetElements overload, so a
        /// value added here also needs a builder case there.
        /// </summary>
        internal LiveTileWideTemplateContentBase CreateContent(TileTemplateWide template)
        {
            LiveTileWideTemplateContentBase content = null;

            switch (template)
            {
                case TileTemplateWide.TileWideText01:
                    content = new TileWideText01();
                    break;
                case TileTemplateWide.TileWideText02:
                    content = new TileWideText02();
                    break;
                case TileTemplateWide.TileWideText03:
                    content = new TileWideText03();
                    break;
                case TileTemplateWide.TileWideText04:
                    content = new TileWideText04();
                    break;
                case TileTemplateWide.TileWideText05:
                    content = new TileWideText05();
                    break;
                case TileTemplateWide.TileWideText06:
                    content = new TileWideText06();
                    break;
                case TileTemplateWide.TileWideText07:
                    content = new TileWideText07();
                    break;
                case TileTemplateWide.TileWideText08:
                    content = new TileWideText08();
                    break;
                case TileTemplateWide.TileWideText09:
                    content = new TileWideText09();
                    break;
                case TileTemplateWide.TileWideText10:
                    content = new TileWideText10();
                    break;
                case TileTemplateWide.TileWideText11:
                    content = new TileWideText11();
                    break;
                case TileTemplateWide.TileWideBlockAndText01:
                    content = new TileWideBlockAndText01();
                    break;
                case TileTemplateWide.TileWideBlockAndText02:
                    content = new TileWideBlockAndText02();
                    break;
                case TileTemplateWide.TileWideSmallImageAndText01:
                    content = new TileWideSmallImageAndText01();
                    break;
                case TileTemplateWide.TileWideSmallImageAndText02:
                    content = new TileWideSmallImageAndText02();
                    break;
                case TileTemplateWide.TileWideSmallImageAndText03:
                    content = new TileWideSmallImageAndText03();
                    break;
                case TileTemplateWide.TileWideSmallImageAndText04:
                    content = new TileWideSmallImageAndText04();
                    break;
                case TileTemplateWide.TileWideSmallImageAndText05:
                    content = new TileWideSmallImageAndText05();
                    break;
                case TileTemplateWide.TileWideImage:
                    content = new TileWideImage();
                    break;
                case TileTemplateWide.TileWideImageCollection:
                    content = new TileWideImageCollection();
                    break;
                case TileTemplateWide.TileWideImageAndText01:
                    content = new TileWideImageAndText01();
                    break;
                case TileTemplateWide.TileWideImageAndText02:
                    content = new TileWideImageAndText02();
                    break;
            }

            // Null when the template value matched no case.
            return content;
        }
        #endregion // Wide

        #region Large
        /// <summary>
        /// Maps each large template value to a new content instance of the same name; an unlisted
        /// value returns null. The case list matches the one in the large GetElements overload.
        /// </summary>
        internal LiveTileLargeTemplateContentBase CreateContent(TileTemplateLarge template)
        {
            LiveTileLargeTemplateContentBase content = null;

            switch (template)
            {
                case TileTemplateLarge.TileLargeBlockAndText01:
                    content = new TileLargeBlockAndText01();
                    break;
                case TileTemplateLarge.TileLargeBlockAndText02:
                    content = new TileLargeBlockAndText02();
                    break;
                case TileTemplateLarge.TileLargeImage:
                    content = new TileLargeImage();
                    break;
                case TileTemplateLarge.TileLargeImageAndText01:
                    content = new TileLargeImageAndText01();
                    break;
                case TileTemplateLarge.TileLargeImageAndText02:
                    content = new TileLargeImageAndText02();
                    break;
                case TileTemplateLarge.TileLargeImageAndTextOverlay01:
                    content = new TileLargeImageAndTextOverlay01();
                    break;
                case TileTemplateLarge.TileLargeImageAndTextOverlay02:
                    content = new TileLargeImageAndTextOverlay02();
                    break;
                case TileTemplateLarge.TileLargeImageAndTextOverlay03:
                    content = new TileLargeImageAndTextOverlay03();
                    break;
                case TileTemplateLarge.TileLargeImageCollectionAndText01:
                    content = new TileLargeImageCollectionAndText01();
                    break;
                case TileTemplateLarge.TileLargeImageCollectionAndText02:
                    content = new TileLargeImageCollectionAndText02();
                    break;
                case TileTemplateLarge.TileLargeImageCollection:
                    content = new TileLargeImageCollection();
                    break;
                case TileTemplateLarge.TileLargeSmallImagesAndTextList01:
                    content = new TileLargeSmallImagesAndTextList01();
                    break;
                case TileTemplateLarge.TileLargeSmallImagesAndTextList02:
                    content = new TileLargeSmallImagesAndTextList02();
                    break;
                case TileTemplateLarge.TileLargeSmallImagesAndTextList03:
                    content = new TileLargeSmallImagesAndTextList03();
                    break;
                case TileTemplateLarge.TileLargeSmallImagesAndTextList04:
                    content = new TileLargeSmallImagesAndTextList04();
                    break;
                case TileTemplateLarge.TileLargeText01:
                    content = new TileLargeText01();
                    break;
                case TileTemplateLarge.TileLargeText02:
                    content = new TileLargeText02();
                    break;
                case TileTemplateLarge.TileLargeText03:
                    content = new TileLargeText03();
                    break;
                case TileTemplateLarge.TileLargeText04:
                    content = new TileLargeText04();
                    break;
                case TileTemplateLarge.TileLargeText05:
                    content = new TileLargeText05();
                    break;
                case TileTemplateLarge.TileLargeText06:
                    content = new TileLargeText06();
                    break;
                case TileTemplateLarge.TileLargeText07:
                    content = new TileLargeText07();
                    break;
                case TileTemplateLarge.TileLargeText08:
                    content = new TileLargeText08();
                    break;
                case TileTemplateLarge.TileLargeTextList01:
                    content = new TileLargeTextList01();
                    break;
                case TileTemplateLarge.TileLargeTextList02:
                    content = new TileLargeTextList02();
                    break;
                case TileTemplateLarge.TileLargeTextList03:
                    content = new TileLargeTextList03();
                    break;
            } 

            // Null when the template value matched no case.
            return content;
        }
        #endregion // Large
        #endregion // Create

        #endregion // Public

        #region GetElements_TemplateSpecific

        #region Medium

        #region _TileMediumBlock
        /// <summary>
        /// Lays out two stacked text elements on a medium tile: the block text at the top inset
        /// and, directly below it, the bold sub-block text. Both are measured against one width,
        /// the tile width minus PaddingLarge and PaddingSmall; with a tile width of 150,
        /// PaddingLarge 12 and PaddingSmall 6 that is 132.
        /// </summary>
        private List<LiveTileContentElementBase> GetElements_TileMediumBlock(TileMediumBlock content)
        {
            ResolutionScale resolutionScale = this.ResolutionScale;
            UltraLiveTileViewMetrics metrics = this.control.Metrics;

            // Capacity matches the two elements this builder always adds.
            List<LiveTileContentElementBase> elements = new List<LiveTileContentElementBase>(2); // Preallocate for 2 elements

            // Tile size comes from the metrics for the current scale, while padding comes from the
            // current metrics set through the properties.
            Size tileSize = metrics[resolutionScale].TileSizeMedium;
            int paddingLarge = this.PaddingLarge;
            int paddingSmall = this.PaddingSmall;
            // Starting values only; location and size are reassigned before either is used.
            Point location = Point.Empty;
            Size size = Size.Empty;
            Rectangle bounds;
            int constrainingWidth = tileSize.Width - (paddingLarge + paddingSmall);

            // 
            // Block Text
            // 
            location = new Point(paddingLarge, paddingSmall);

            // Built from the TextBlock item as a whole rather than from its Text string, unlike
            // the row builders, which pass plain strings with a fixed line count and size.
            LiveTileContentTextElement blockTextElement = new LiveTileContentTextElement(content.TextBlock);
            // GetDefaultSize measures under the width limit, and its result becomes the bounds
            // size, so the sub-block's top depends on this height.
            size = blockTextElement.GetDefaultSize(this.control.Metrics, resolutionScale, constrainingWidth);
            
            bounds = new Rectangle(location, size);

            blockTextElement.Bounds = bounds;

            // 
            // Block SubText
            // 
            LiveTileContentTextElement blockSubTextElement = new LiveTileContentTextElement(content.TextSubBlock);
            blockSubTextElement.FontBold = true;

            // The sub-block starts exactly at the block's bottom edge with no gap, and at the same
            // left inset.
            location = new Point(paddingLarge, bounds.Bottom);
            size = blockSubTextElement.GetDefaultSize(this.control.Metrics, resolutionScale, constrainingWidth);
            bounds = new Rectangle(location, size);
            blockSubTextElement.Bounds = bounds;

            // 
            // Add the elements
            // 
            elements.Add(blockTextElement);
            // Block first, then sub-block: the list order follows vertical order.
            elements.Add(blockSubTextElement);

            return elements;
        }
        #endregion // _TileMediumBlock

        #region _TileMediumText01
        /// <summary>
        /// Places a heading at the top inset, then up to three single-line body rows beneath it,
        /// each advanced by its own measured height. Null or empty body strings are skipped without
        /// leaving a gap, so with body 1 empty and body 2 set, body 2 sits directly under the
        /// heading. When a logo is shown, the third row is dropped.
        /// </summary>
        private List<LiveTileContentElementBase> GetElements_TileMediumText01(TileMediumText01 content)
        {
            ResolutionScale resolutionScale = this.ResolutionScale;
            UltraLiveTileViewMetrics metrics = this.control.Metrics;
            // Capacity covers the heading plus three body rows.
            List<LiveTileContentElementBase> elements = new List<LiveTileContentElementBase>(4); // Preallocate for 4 elements
            Size tileSize = metrics[resolutionScale].TileSizeMedium;
            int paddingLarge = this.PaddingLarge;
            int paddingSmall = this.PaddingSmall;
            Point location = Point.Empty;
            Size size = Size.Empty;
            Rectangle bounds;
            // Heading and rows share the tile width minus PaddingLarge on each side: 150 - 24 =
            // 126.
            int constrainingWidth = tileSize.Width - (paddingLarge * 2);

            // * Heading | A | B | C | D*
            // * Heading | A | B | C |  **
            // * HEADING |   | b |   |    (logo special case)

            location = new Point(paddingLarge, paddingSmall);
            LiveTileContentTextElement headingElement = new LiveTileContentTextElement(content.TextHeading);
            size = headingElement.GetDefaultSize(metrics, resolutionScale, constrainingWidth);
            bounds = new Rectangle(location, size);

            headingElement.Bounds = bounds;
            elements.Add(headingElement);

            // Running top for the rows; it starts at the heading's measured bottom and grows by
            // each placed row's height.
            int bodyElementTop = bounds.Bottom;

            LiveTileContentTextElement bodyElement = null;
            // Only the Text strings are taken; each row's line count and text size are fixed
            // further down rather than read from the body items.
            string[] body = new string[] {
                content.TextBody1.Text,
                content.TextBody2.Text,
                content.TextBody3.Text
            };

            // True for any logo type other than None; it reserves the final row slot for the logo.
            bool logoSpecialCase = content.LogoType != ContentLogoType.None;
            int bodyCount = body.Length;

            // With three body slots and a logo, index 2 hits the break, so only rows 0 and 1 are
            // considered; without a logo all three are.
            for (int index = 0; index < bodyCount; index++)
            {
                // Special case for the logo - don't allot a row to the logo in the 
                // last row for mixed content
                if (logoSpecialCase && index == bodyCount - 1)
                    break;

                string text = body[index];
                if (string.IsNullOrEmpty(text) == false)
                {
                    location = new Point(paddingLarge, bodyElementTop);
                    // Each row is forced to one line at Normal size.
                    bodyElement = new LiveTileContentTextElement(text, 1, TileTemplateTextSize.Normal);

                    size = bodyElement.GetDefaultSize(metrics, resolutionScale, constrainingWidth);

                    bounds = new Rectangle(location, size);
                    bodyElement.Bounds = bounds;

                    elements.Add(bodyElement);

                    // Advances by the measured height rather than a fixed pitch, so a taller
                    // measured row pushes the following ones down.
                    bodyElementTop += size.Height;
                }
            }

            return elements;
        }
        #endregion // _TileMediumText01

        #region _TileMediumText02
        /// <summary>
        /// Places a heading at the top inset and below it one wrapped body element sized through
        /// CreateMultilineTextElement. When the body text is null or empty only the heading is
        /// returned.
        /// </summary>
        private List<LiveTileContentElementBase> GetElements_TileMediumText02(TileMediumText02 content)
        {
            ResolutionScale resolutionScale = this.ResolutionScale;
            UltraLiveTileViewMetrics metrics = this.control.Metrics;
            List<LiveTileContentElementBase> elements = new List<LiveTileContentElementBase>(2); // Preallocate for 2 elements
            Size tileSize = metrics[resolutionScale].TileSizeMedium;
            int paddingLarge = this.PaddingLarge;
            int paddingSmall = this.PaddingSmall;
            Point location = Point.Empty;
            Size size = Size.Empty;
            Rectangle bounds;
            // Used for the heading only; the body computes its own width inside the branch.
            int constrainingWidth = tileSize.Width - (paddingLarge * 2);

            location = new Point(paddingLarge, paddingSmall);

            LiveTileContentTextElement headingElement = new LiveTileContentTextElement(content.TextHeading);
            size = headingElement.GetDefaultSize(metrics, resolutionScale, constrainingWidth);
            bounds = new Rectangle(location, size);
            headingElement.Bounds = bounds;

            elements.Add(headingElement);

            // Only the wrap item's Text is tested; its TextSize and MaxLines are passed on below.
            string bodyText = content.TextBodyWrap.Text;
            if (string.IsNullOrEmpty(bodyText) == false)
            {
                // The body begins at the heading's bottom edge with no extra gap.
                location = new Point(paddingLarge, bounds.Bottom);
                // Tile width minus PaddingLarge and PaddingSmall, which is wider than the
                // heading's width by PaddingLarge minus PaddingSmall: with a tile width of 150,
                // PaddingLarge 12 and PaddingSmall 6, the heading gets 126 and the body 132.
                int calculatedWidth = tileSize.Width - (paddingLarge + paddingSmall);
                // MaxLines from the wrap item caps the measured height, so long text is measured
                // to at most that many lines.
                LiveTileContentTextElement bodyElement = TileTemplateLayoutManager.CreateMultilineTextElement(
                    resolutionScale,
                    metrics,
                    calculatedWidth,
                    bodyText, content.TextBodyWrap.TextSize,
                    content.TextBodyWrap.MaxLines, location
                    );

                elements.Add(bodyElement);
            }

            return elements;
        }
        #endregion // _TileMediumText02

        #region _TileMediumText03
        /// <summary>
        /// Places up to four single-line rows with no heading, starting PaddingLarge from the top;
        /// the fourth is dropped when a logo is shown. Unlike the other row builders, each row
        /// advances by the Normal font's Height rather than by its measured size, giving a fixed
        /// pitch: with a font height of 20 and PaddingLarge 12, rows start at 12, 32 and 52.
        /// </summary>
        private List<LiveTileContentElementBase> GetElements_TileMediumText03(TileMediumText03 content)
        {
            ResolutionScale resolutionScale = this.ResolutionScale;
            UltraLiveTileViewMetrics metrics = this.control.Metrics;
            List<LiveTileContentElementBase> elements = new List<LiveTileContentElementBase>(2); // Preallocate for 2 elements
            Size tileSize = metrics[resolutionScale].TileSizeMedium;
            int paddingLarge = this.PaddingLarge;
            int paddingSmall = this.PaddingSmall;
            Point location = Point.Empty;
            Size size = Size.Empty;
            Rectangle bounds;
            int constrainingWidth = tileSize.Width - (paddingLarge * 2);

            // Normal. In this template, the size of oneline is uniform.
            // * bodyA*
            // * bodyB*
            // * bodyC*
            // * bodyD*

            LiveTileContentTextElement bodyElement = null;

            // The first row starts at PaddingLarge rather than PaddingSmall, because there is no
            // heading above it.
            int bodyTextTop = paddingLarge;

            // Four slots, against the three body rows of TileMediumText01.
            string[] body = new string[] {
                content.TextBody1.Text,
                content.TextBody2.Text,
                content.TextBody3.Text,
                content.TextBody4.Text
            };

            // The Normal-size font for the current scale; here it only supplies the row pitch and
            // takes no part in measuring.
            Font cachedFont = metrics.Internal.FontServer[resolutionScale, TileTemplateTextSize.Normal];

            bool logoSpecialCase = content.LogoType != ContentLogoType.None;

            int bodyCount = body.Length;

            // With a logo, index 3 breaks the loop, so at most three rows are placed.
            for (int index = 0; index < bodyCount; index++)
            {
                // Special case for the logo - don't allot a row to the logo in the 
                // 4th row for mixed content
                if (logoSpecialCase && index == bodyCount - 1)
                    break;

                string text = body[index];
                if (string.IsNullOrEmpty(text) == false)
                {

                    location = new Point(paddingLarge, bodyTextTop);
                    // Forced to one line at Normal size, which matches the font whose height sets
                    // the pitch.
                    bodyElement = new LiveTileContentTextElement(text, 1, TileTemplateTextSize.Normal);

                    size = bodyElement.GetDefaultSize(metrics, resolutionScale, constrainingWidth);

                    bounds = new Rectangle(location, size);
                    bodyElement.Bounds = bounds;

                    elements.Add(bodyElement);

                    // Advances by the font height, not size.Height, so rows stay on an even grid
                    // even if a measured row is taller or shorter.
                    bodyTextTop += cachedFont.Height;
                }
            }

            return elements;
        }
        #endregion // _TileMediumText03

        #region _TileMediumText04
        /// <summary>
        /// Places one wrapped body element at the PaddingLarge inset on both axes, or returns an
        /// empty list when the body text is null or empty.
        /// </summary>
        private List<LiveTileContentElementBase> GetElements_TileMediumText04(TileMediumText04 content)
        {
            // 
            // Display:  Body text(3 lines)
            // 
            UltraLiveTileViewMetrics metrics = this.control.Metrics;
            List<LiveTileContentElementBase> elements = new List<LiveTileContentElementBase>(2); // Preallocate for 2 elements
            ResolutionScale resolutionScale = this.ResolutionScale;
            Size tileSize = metrics[resolutionScale].TileSizeMedium;
            int paddingLarge = this.PaddingLarge;
            int paddingSmall = this.PaddingSmall;
            Point location = Point.Empty;
            Size size = Size.Empty;

            // Tile width minus PaddingLarge on each side; the branch below computes the same value
            // again for the body.
            int constrainingWidth = tileSize.Width - (paddingLarge * 2);

            string bodyText = content.TextBodyWrap.Text;
            if (string.IsNullOrEmpty(bodyText) == false)
            {
                // Both coordinates use PaddingLarge, since nothing sits above the body.
                location = new Point(paddingLarge, paddingLarge);
                // Equal to constrainingWidth: 150 - 24 = 126 for a tile width of 150 and
                // PaddingLarge 12.
                int calculatedWidth = tileSize.Width - (paddingLarge * 2);
                // Line limit and text size come from the TextBodyWrap item, so the measured height
                // never exceeds its MaxLines lines.
                LiveTileContentTextElement bodyElement = TileTemplateLayoutManager.CreateMultilineTextElement(
                    resolutionScale,
                    metrics,
                    calculatedWidth,
                    bodyText, content.TextBodyWrap.TextSize,
                    content.TextBodyWrap.MaxLines, location
                    );
                elements.Add(bodyElement);
            }

            return elements;
        }
        #endregion // _TileMediumText04

        #region _TileMediumImage
        /// <summary>
        /// Places a single image element at the tile origin, sized by metrics.GetImageSize for the
        /// image's TemplateImageSize at the current scale. content.Image is dereferenced for that
        /// size, so it must not be null.
        /// </summary>
        private List<LiveTileContentElementBase> GetElements_TileMediumImage(TileMediumImage content)
        {
            // Read straight from the control instead of through the ResolutionScale property; both
            // give the same value.
            ResolutionScale resolutionScale = this.control.ResolutionScale;
            UltraLiveTileViewMetrics metrics = this.control.Metrics;

            List<LiveTileContentElementBase> elements = new List<LiveTileContentElementBase>();

            // The element is constructed with the owning content and then given that content's
            // Image.
            LiveTileContentImageElement imageElement = new LiveTileContentImageElement(content);
            imageElement.Image = content.Image;
  
            Size size = metrics.GetImageSize(resolutionScale, content.Image.TemplateImageSize, null);

            // Anchored at the tile origin, so the image's top-left matches the tile's regardless
            // of padding.
            imageElement.Bounds = new Rectangle(Point.Empty, size);

            elements.Add(imageElement);

            return elements;
        }
        #endregion // _TileMediumImage

        #endregion // Medium

        #region Wide

        #region _TileWideText01
        /// <summary>
        /// Wide version of the heading-plus-rows layout: a heading at the top inset, then up to
        /// four single-line body rows, each advanced by its measured height, with the fourth
        /// dropped when a logo is shown.
        /// </summary>
        private List<LiveTileContentElementBase> GetElements_TileWideText01(TileWideText01 content)
        {
            // 
            // Display: Heading + body 
            // 
            ResolutionScale resolutionScale = this.ResolutionScale;
            UltraLiveTileViewMetrics metrics = this.control.Metrics;
            // Capacity assumes four elements, but a heading plus four rows makes five; the list
            // grows as needed.
            List<LiveTileContentElementBase> elements = new List<LiveTileContentElementBase>(4); // Preallocate for 4 elements
            int paddingLarge = this.PaddingLarge;
            int paddingSmall = this.PaddingSmall;
            Point location = Point.Empty;
            Size size = Size.Empty;
            Size tileSize = metrics[resolutionScale].TileSizeWide;
            // Full wide tile width minus PaddingLarge on each side, shared by the heading and
            // every row: 310 - 24 = 286 for a width of 310 and PaddingLarge 12.
            int constrainingWidth = tileSize.Width - (paddingLarge * 2);

            // Heading Text
            // 
            location = new Point(paddingLarge, paddingSmall);
            LiveTileContentTextElement headingElement = new LiveTileContentTextElement(content.TextHeading);
            size = headingElement.GetDefaultSize(metrics, resolutionScale, constrainingWidth);
            Rectangle bounds = new Rectangle(location, size);
            headingElement.Bounds = bounds;
            elements.Add(headingElement);

            // Body Text
            // 
            int bodyElementTop = bounds.Bottom;
            
            LiveTileContentTextElement bodyElement = null;
            string[] body = new string[] {
                content.TextBody1.Text,
                content.TextBody2.Text,
                content.TextBody3.Text,
                content.TextBody4.Text
            };

            // Any logo type other than None reserves the last row slot.
            bool logoSpecialCase = content.LogoType != ContentLogoType.None;

            int bodyCount = body.Length;
            // With a logo, index 3 breaks the loop after rows 0 to 2 have been considered.
            for (int index = 0; index < bodyCount; index++)
            {
                // Special case for the logo - don't allot a row to the logo in the 
                // 4th row for mixed content
                if (logoSpecialCase && index == bodyCount - 1)
                    break;

                string text = body[index];
                if (string.IsNullOrEmpty(text) == false)
                {
                    location = new Point(paddingLarge, bodyElementTop);
                    // One line at Normal size for every row, whatever the body items hold.
                    bodyElement = new LiveTileContentTextElement(text, 1, TileTemplateTextSize.Normal);

                    size = bodyElement.GetDefaultSize(metrics, resolutionScale, constrainingWidth);

                    bounds = new Rectangle(location, size);
                    bodyElement.Bounds = bounds;

                    elements.Add(bodyElement);

                    // The next row starts where this one's measured height ends; skipped rows
                    // leave no space behind.
                    bodyElementTop += size.Height;
                }
            }

            return elements;
        }
        #endregion // _TileWideText01

        #region _TileWideText02
        /// <summary>
        /// Places a heading across the wide tile and then two columns of up to four single-line
        /// rows each, both columns starting at the heading's bottom. With a logo, the last row of
        /// each column is dropped.
        /// </summary>
        private List<LiveTileContentElementBase> GetElements_TileWideText02(TileWideText02 content)
        {
            ResolutionScale resolutionScale = this.ResolutionScale;
            UltraLiveTileViewMetrics metrics = this.control.Metrics;
            List<LiveTileContentElementBase> elements = new List<LiveTileContentElementBase>(4); // Preallocate for 4 elements
            int paddingLarge = this.PaddingLarge;
            int paddingSmall = this.PaddingSmall;
            Point location = Point.Empty;
            Size size = Size.Empty;
            Size tileSize = metrics[resolutionScale].TileSizeWide;
            // Used only for the heading; the column width is assigned inside the loop before any
            // row is measured.
            int constrainingWidth = tileSize.Width - (paddingLarge * 2);

            // Heading Text
            // 
            location = new Point(paddingLarge, paddingSmall);
            LiveTileContentTextElement headingTextElement = new LiveTileContentTextElement(content.TextHeading);
            size = headingTextElement.GetDefaultSize(metrics, resolutionScale, constrainingWidth);
            Rectangle bounds = new Rectangle(location, size);
            headingTextElement.Bounds = bounds;
            elements.Add(headingTextElement);
            
            // Column
            // 
            for (int index = 1; index <= 2; index++) // Two Columns
            {
                string[] columns = (index == 1) ?
                    new string[] {
                        content.TextCol1Row1.Text,
                        content.TextCol1Row2.Text,
                        content.TextCol1Row3.Text,
                        content.TextCol1Row4.Text,
                    } :
                    new string[] {
                        content.TextCol2Row1.Text,
                        content.TextCol2Row2.Text,
                        content.TextCol2Row3.Text,
                        content.TextCol2Row4.Text,
                    };

                // Each column restarts at the heading's bottom, so the two columns are top-aligned
                // whatever their contents.
                int columnsElementTop = headingTextElement.Bounds.Bottom;
                // Left column at PaddingLarge; right column at half the tile width plus
                // PaddingSmall. With a tile width of 310 and PaddingSmall 6 the right column
                // starts at 161.
                int columnsElementLeft = (index == 1) ? paddingLarge : tileSize.Width / 2 + paddingSmall;

                LiveTileContentTextElement columnsTextElement = null;

                // Half the tile minus PaddingLarge and PaddingSmall: 310 / 2 - (12 + 6) = 137.
                // This replaces the full-width value used for the heading, which has already been
                // measured.
                constrainingWidth = tileSize.Width / 2 - (paddingLarge + paddingSmall);

                // There are two columns of text
                bool logoSpecialCase = content.LogoType != ContentLogoType.None;
                int columnsCount = columns.Length;
                // The logo rule applies to each column separately, so with a logo both columns
                // lose their fourth row.
                for (int columnsIndex = 0; columnsIndex < columnsCount; columnsIndex++)
                {
                    // Special case for the logo - don't allot a row to the logo in the 
                    // 4th row for mixed content
                    if (logoSpecialCase && columnsIndex == columnsCount - 1)
                        break;

                    string columnText = columns[columnsIndex];
                    if (string.IsNullOrEmpty(columnText) == false)
                    {
                        location = new Point(columnsElementLeft, columnsElementTop);
                        // One line at Normal size for every column row.
                        columnsTextElement = new LiveTileContentTextElement(columnText, 1, TileTemplateTextSize.Normal);

                        size = columnsTextElement.GetDefaultSize(metrics, resolutionScale, constrainingWidth);

                        bounds = new Rectangle(location, size);
                        columnsTextElement.Bounds = bounds;

                        elements.Add(columnsTextElement);

                        // Only the current column's running top advances; the other column has its
                        // own.
                        columnsElementTop += size.Height;
                    }
                }
            }

            return elements;
        }
        #endregion // _TileWideText02

        #region _TileWideText03
        /// <summary>
        /// Places one wrapped heading element at (PaddingLarge, PaddingSmall), sized through
        /// CreateMultilineTextElement using the TextHeadingWrap item's size and line limit. There
        /// is no empty-text check here, so an element is added in every case.
        /// </summary>
        private List<LiveTileContentElementBase> GetElements_TileWideText03(TileWideText03 content)
        {
            // 
            // Display: Text(7 lines) multi lines
            // 

            ResolutionScale resolutionScale = this.ResolutionScale;
            UltraLiveTileViewMetrics metrics = this.control.Metrics;
            List<LiveTileContentElementBase> elements = new List<LiveTileContentElementBase>();
            int paddingLarge = this.PaddingLarge;
            int paddingSmall = this.PaddingSmall;
            Point location = Point.Empty;
            Size size = Size.Empty;
            Size tileSize = metrics[resolutionScale].TileSizeWide;
            
            // Tile width minus PaddingLarge on each side.
            int constrainingWidth = tileSize.Width - (paddingLarge * 2);

            // PaddingSmall from the top, the same top inset other headings use.
            location = new Point(paddingLarge, paddingSmall);
            
            // TextSize and MaxLines come from the wrap item, so the measured block never exceeds
            // that many lines.
            LiveTileContentTextElement textList07Text = TileTemplateLayoutManager.CreateMultilineTextElement(
                resolutionScale,
                metrics,
                constrainingWidth,
                content.TextHeadingWrap.Text, content.TextHeadingWrap.TextSize,
                content.TextHeadingWrap.MaxLines, location
                );

            elements.Add(textList07Text);

            return elements;
        }
        #endregion // _TileWideText03

        #region _TileWideText04
        /// <summary>
        /// Places one wrapped body element at the PaddingLarge inset on both axes. Like
        /// TileWideText03 it adds the element even when the text is empty.
        /// </summary>
        private List<LiveTileContentElementBase> GetElements_TileWideText04(TileWideText04 content)
        {
            // 
            // Display: Text(7 lines) multi lines
            // 
            ResolutionScale resolutionScale = this.ResolutionScale;
            UltraLiveTileViewMetrics metrics = this.control.Metrics;
            List<LiveTileContentElementBase> elements = new List<LiveTileContentElementBase>();
            int paddingLarge = this.PaddingLarge;
            Point location = Point.Empty;
            Size size = Size.Empty;
            Size tileSize = metrics[resolutionScale].TileSizeWide;
            
            int constrainingWidth = tileSize.Width - (paddingLarge * 2);

            // Both coordinates use PaddingLarge, since this template has no heading above the
            // body.
            location = new Point(paddingLarge, paddingLarge);
            
            // Width, size and line limit feed CreateMultilineTextElement, which measures the text
            // once and sets the bounds.
            LiveTileContentTextElement textList08Text = TileTemplateLayoutManager.CreateMultilineTextElement(
                resolutionScale,
                metrics,
                constrainingWidth,
                content.TextBodyWrap.Text, content.TextBodyWrap.TextSize,
                content.TextBodyWrap.MaxLines, location
                );

            elements.Add(textList08Text);
            return elements;
        }
        #endregion // _TileWideText04

        #region _TileWideText05
        /// <summary>
        /// Places up to five single-line rows with no heading, starting PaddingLarge from the top
        /// and advancing by each row's measured height. The fifth row is dropped when a logo is
        /// shown.
        /// </summary>
        private List<LiveTileContentElementBase> GetElements_TileWideText05(TileWideText05 content)
        {
            // 
            // Display: Small Text(14 lines) Text Flow Row and Column
            // 
            ResolutionScale resolutionScale = this.ResolutionScale;
            UltraLiveTileViewMetrics metrics = this.control.Metrics;
            List<LiveTileContentElementBase> elements = new List<LiveTileContentElementBase>();

            int paddingLarge = this.PaddingLarge;
            int paddingSmall = this.PaddingSmall;
            Point location = Point.Empty;
            Size size = Size.Empty;
            Size tileSize = metrics[resolutionScale].TileSizeWide;
            
            // Every row uses the tile width minus PaddingLarge on each side.
            int constrainingWidth = tileSize.Width - (paddingLarge * 2);
            // Running top for the rows, starting at PaddingLarge because there is no heading.
            int nextLocationY = paddingLarge;
            
            LiveTileContentTextElement textList09Text = null;

            string[] text = new string[] {
                content.TextBody1.Text,
                content.TextBody2.Text,
                content.TextBody3.Text,
                content.TextBody4.Text,
                content.TextBody5.Text
            };

            bool logoSpecialCase = content.LogoType != ContentLogoType.None;
            int textCount = text.Length;

            // With a logo, index 4 breaks the loop, so at most four rows are placed.
            for (int textIndex = 0; textIndex < textCount; textIndex++)
            {
                // Special case for the logo - don't allot a row to the logo in the 
                // 5th row for mixed content
                if (logoSpecialCase && textIndex == textCount - 1)
                    break;

                string textText = text[textIndex];
                if (string.IsNullOrEmpty(textText) == false)
                {
                    location = new Point(paddingLarge, nextLocationY);
                    // One line at Normal size for each row, ignoring the body items' own settings.
                    textList09Text = new LiveTileContentTextElement(textText, 1, TileTemplateTextSize.Normal);

                    size = textList09Text.GetDefaultSize(metrics, resolutionScale, constrainingWidth);

                    Rectangle bounds = new Rectangle(location, size);
                    textList09Text.Bounds = bounds;

                    elements.Add(textList09Text);

                    // Empty slots are skipped above, so they never add height here.
                    nextLocationY += size.Height;
                }
            }

            return elements;
        }
        #endregion // _TileWideText05

        #region _TileWideText06
        /// <summary>
        /// Places two columns of up to five single-line rows each, with no heading; both columns
        /// start PaddingLarge from the top. With a logo, each column loses its fifth row.
        /// </summary>
        private List<LiveTileContentElementBase> GetElements_TileWideText06(TileWideText06 content)
        {
            // 
            // Display: Text(10 lines) Small Two Columns Read in col
            // 
            ResolutionScale resolutionScale = this.ResolutionScale;
            UltraLiveTileViewMetrics metrics = this.control.Metrics;
            List<LiveTileContentElementBase> elements = new List<LiveTileContentElementBase>();
            
            int paddingLarge = this.PaddingLarge;
            int paddingSmall = this.PaddingSmall;
            Point location = Point.Empty;
            Size size = Size.Empty;
            Size tileSize = metrics[resolutionScale].TileSizeWide;

            // Computed once, since both columns share it: half the tile minus PaddingLarge and
            // PaddingSmall, 310 / 2 - 18 = 137 for a width of 310.
            int constrainingWidth = tileSize.Width / 2 - (paddingLarge + paddingSmall);
            LiveTileContentTextElement textList10Text = null;

            // Pass 1 fills the left column and pass 2 the right.
            for (int colIndex = 1; colIndex <= 2; colIndex++) // Two Columns
            {
                // Reset on each pass so the right column starts at the top again rather than under
                // the left column.
                int nextLocationY = paddingLarge;
                // Right column starts at half the tile plus PaddingSmall: 155 + 6 = 161 for a
                // width of 310.
                int locationX = (colIndex == 1) ? paddingLarge : tileSize.Width / 2 + paddingSmall;

                string[] columns = (colIndex == 1) ?
                    new string[] {
                        content.TextCol1Row1.Text,
                        content.TextCol1Row2.Text,
                        content.TextCol1Row3.Text,
                        content.TextCol1Row4.Text,
                        content.TextCol1Row5.Text,
                    } :
                    new string[] {
                        content.TextCol2Row1.Text,
                        content.TextCol2Row2.Text,
                        content.TextCol2Row3.Text,
                        content.TextCol2Row4.Text,
                        content.TextCol2Row5.Text,
                    };
                int colCount = columns.Length;

                bool logoSpecialCase = content.LogoType != ContentLogoType.None;

                // The logo break applies per column, so each column stops after its fourth row
                // when a logo is shown.
                for (int colTextIndex = 0; colTextIndex < colCount; colTextIndex++)
                {
                    // Special case for the logo - don't allot a row to the logo in the 
                    // 5th row for mixed content
                    if (logoSpecialCase && colTextIndex == colCount - 1)
                        break;

                    string colText = columns[colTextIndex];
                    if (string.IsNullOrEmpty(colText) == false)
                    {
                        location = new Point(locationX, nextLocationY);
                        textList10Text = new LiveTileContentTextElement(colText, 1, TileTemplateTextSize.Normal);

                        size = textList10Text.GetDefaultSize(metrics, resolutionScale, constrainingWidth);

                        Rectangle bounds = new Rectangle(location, size);
                        textList10Text.Bounds = bounds;

                        elements.Add(textList10Text);

                        // Advances within the current column only.
                        nextLocationY += size.Height;
                    }
                }
            }

            return elements;
        }
        #endregion // _TileWideText06

        #region _TileWideText07
        /// <summary>
        /// Places a heading across the tile, then two columns of up to four single-line rows: a
        /// narrow left column as wide as the small image-collection image, and a right column
        /// taking the rest. The fourth row of each column is dropped when a logo is shown.
        /// </summary>
        private List<LiveTileContentElementBase> GetElements_TileWideText07(TileWideText07 content)
        {
            // 
            // Display: Text(10lines) Small Two Columns Read in col
            //         Heading(large) 
            ResolutionScale resolutionScale = this.ResolutionScale;
            UltraLiveTileViewMetrics metrics = this.control.Metrics;
            List<LiveTileContentElementBase> elements = new List<LiveTileContentElementBase>();
            int paddingLarge = this.PaddingLarge;
            int paddingSmall = this.PaddingSmall;
            Point location = Point.Empty;
            Size size = Size.Empty;
            Size tileSize = metrics[resolutionScale].TileSizeWide;
            
            // Used for the heading; each column pass then replaces it before measuring rows.
            int constrainingWidth = tileSize.Width - (paddingLarge * 2);
            LiveTileContentTextElement textList10Text = null;

            // Heading Text
            // 

            location = new Point(paddingLarge, paddingSmall);
            // Built from the heading item as a whole, so its own settings apply to it.
            LiveTileContentTextElement headingElement = new LiveTileContentTextElement(content.TextHeading);

            size = headingElement.GetDefaultSize(metrics, resolutionScale, constrainingWidth);
            
            Rectangle bounds = new Rectangle(location, size);
            headingElement.Bounds = bounds;
            
            elements.Add(headingElement);

            // Body Text
            // 
            int smallColumnWidth = GetSmallColumnWidth(metrics, resolutionScale);

            // Both columns restart at the heading's bottom, so they stay top-aligned.
            for (int colIndex = 1; colIndex <= 2; colIndex++) // two columns
            {
                int nextLocationY = headingElement.Bounds.Bottom;
                // The right column starts after the left column plus PaddingSmall: with
                // PaddingLarge 12, a small column of 90 and PaddingSmall 6 it starts at 108.
                int locationX = (colIndex == 1) ? paddingLarge : paddingLarge + smallColumnWidth + paddingSmall;
                // The right width is the tile width minus the left column, two PaddingLarge and
                // PaddingSmall: 310 - 90 - 24 - 6 = 190, so the right column ends PaddingLarge
                // from the edge (108 + 190 = 298 = 310 - 12).
                constrainingWidth = (colIndex == 1) ? smallColumnWidth :
                    tileSize.Width - smallColumnWidth - paddingLarge * 2 - paddingSmall;

                string[] columns = (colIndex == 1) ?
                    new string[] {
                        content.TextShortCol1Row1.Text,
                        content.TextShortCol1Row2.Text,
                        content.TextShortCol1Row3.Text,
                        content.TextShortCol1Row4.Text
                    } : new string[] {
                        content.TextCol2Row1.Text,
                        content.TextCol2Row2.Text,
                        content.TextCol2Row3.Text,
                        content.TextCol2Row4.Text,
                    };
                int colCount = columns.Length;

                bool logoSpecialCase = content.LogoType != ContentLogoType.None;

                // With a logo, index 3 breaks in each column, leaving at most three rows per
                // column.
                for (int colTextIndex = 0; colTextIndex < colCount; colTextIndex++)
                {
                    // Special case for the logo - don't allot a row to the logo in the 
                    // 4th row for mixed content
                    if (logoSpecialCase && colTextIndex == colCount - 1)
                        break;

                    string colText = columns[colTextIndex];
                    if (string.IsNullOrEmpty(colText) == false)
                    {
                        location = new Point(locationX, nextLocationY);
                        // One line at Normal size, whichever column the row is in.
                        textList10Text = new LiveTileContentTextElement(colText, 1, TileTemplateTextSize.Normal);

                        size = textList10Text.GetDefaultSize(metrics, resolutionScale, constrainingWidth);

                        bounds = new Rectangle(location, size);
                        textList10Text.Bounds = bounds;

                        elements.Add(textList10Text);

                        nextLocationY += size.Height;
                    }
                }
            }

            return elements;
        }
        #endregion // _TileWideText07

        #region _TileWideText08
        /// <summary>
        /// Places two columns of up to five single-line rows with no heading, both starting
        /// PaddingLarge from the top. The left column is as wide as the small image-collection
        /// image and the right column takes the rest; the fifth row of each is dropped when a logo
        /// is shown.
        /// </summary>
        private List<LiveTileContentElementBase> GetElements_TileWideText08(TileWideText08 content)
        {
            // 
            // Display: Text(10 lines) Small Two Columns Read in col
            //         ImageCollectionSmall(small)
            //------------------------------------
            // ImageCollectionSmall | Text(10 line) x 2 
            //
            ResolutionScale resolutionScale = this.ResolutionScale;
            UltraLiveTileViewMetrics metrics = this.control.Metrics;
            List<LiveTileContentElementBase> elements = new List<LiveTileContentElementBase>();
            int paddingLarge = this.PaddingLarge;
            int paddingSmall = this.PaddingSmall;
            Point location = Point.Empty;
            Size size = Size.Empty;
            Size tileSize = metrics[resolutionScale].TileSizeWide;
            
            // Replaced in each column pass before any measuring, so this starting value is not
            // used for a row.
            int constrainingWidth = tileSize.Width - (paddingLarge * 2);

            LiveTileContentTextElement textElement = null;

            // The small image-collection width sets the left column's width.
            int imageColWidth = metrics.GetImageSize(resolutionScale, TileImageSize.ImageCollectionSmall).Width;
            // The right column's left edge: left column width plus PaddingLarge and PaddingSmall,
            // 90 + 12 + 6 = 108 with those example values.
            int textColLeft = imageColWidth + paddingLarge + paddingSmall;

            // 
            // Text(10 lines) x 2

            // Two Columns
            // 
            for (int index = 1; index <= 2; index++) // Two Columns
            {
                // Both columns restart at PaddingLarge, so they are top-aligned.
                int currentY = paddingLarge;
                int currentX = (index == 1) ? paddingLarge : textColLeft;
                // The right width is the tile width minus textColLeft minus PaddingSmall: 310 -
                // 108 - 6 = 196, so this column ends PaddingSmall short of the tile edge, not
                // PaddingLarge.
                constrainingWidth = (index == 1) ? imageColWidth : tileSize.Width - textColLeft - paddingSmall;

                string[] columns = (index == 1) ?
                    new string[] {
                        content.TextShortCol1Row1.Text,
                        content.TextShortCol1Row2.Text,
                        content.TextShortCol1Row3.Text,
                        content.TextShortCol1Row4.Text,
                        content.TextShortCol1Row5.Text
                    } : new string[] {
                        content.TextCol2Row1.Text,
                        content.TextCol2Row2.Text,
                        content.TextCol2Row3.Text,
                        content.TextCol2Row4.Text,
                        content.TextCol2Row5.Text,
                    };
                int colCount = columns.Length;

                bool logoSpecialCase = content.LogoType != ContentLogoType.None;
                // With a logo, index 4 breaks, leaving at most four rows per column.
                for (int colIndex = 0; colIndex < colCount; colIndex++)
                {
                    // Special case for the logo - don't allot a row to the logo in the 
                    // last row for mixed content
                    if (logoSpecialCase == true && colIndex == colCount - 1)
                        break;

                    string colText = columns[colIndex];
                    if (string.IsNullOrEmpty(colText) == false)
                    {
                        location = new Point(currentX, currentY);
                        // One line at Normal size for every row.
                        textElement = new LiveTileContentTextElement(colText, 1, TileTemplateTextSize.Normal);

                        size = textElement.GetDefaultSize(metrics, resolutionScale, constrainingWidth);
                        
                        Rectangle bounds = new Rectangle(location, size);
                        textElement.Bounds = bounds;

                        elements.Add(textElement);

                        // Only the current column's running top moves.
                        currentY += size.Height;
                    }
                }
            } // End of  for (int index = 1; index <= 2; index++) // 

            return elements;
        }
        #endregion // _TileWideText08

        #region _TileWideText09
        /// <summary>
        /// Places a heading at the top inset and a wrapped body below it, sized through
        /// CreateMultilineTextElement. The body is left out when its text is null or empty.
        /// </summary>
        private List<LiveTileContentElementBase> GetElements_TileWideText09(TileWideText09 content)
        {
            // 
            // Display:   Heading + body (heading large and normal text)
            // 
            ResolutionScale resolutionScale = this.ResolutionScale;
            UltraLiveTileViewMetrics metrics = this.control.Metrics;
            List<LiveTileContentElementBase> elements = new List<LiveTileContentElementBase>();
            int paddingLarge = this.PaddingLarge;
            int paddingSmall = this.PaddingSmall;
            Point location = Point.Empty;
            Size size = Size.Empty;
            Size tileSize = metrics[resolutionScale].TileSizeWide;
            
            // Heading width: the tile width minus PaddingLarge on each side.
            int constrainingWidth = tileSize.Width - (paddingLarge * 2);

            location = new Point(paddingLarge, paddingSmall);
            
            LiveTileContentTextElement headingElement = new LiveTileContentTextElement(content.TextHeading);

            size = headingElement.GetDefaultSize(metrics, resolutionScale, constrainingWidth);

            Rectangle bounds = new Rectangle(location, size);
            headingElement.Bounds = bounds;

            elements.Add(headingElement);

            // Body:
            string bodyText = content.TextBodyWrap.Text;
            // Only the body is conditional; the heading is always added.
            if (string.IsNullOrEmpty(bodyText) == false)
            {
                // The body starts at the heading's bottom edge with no gap.
                location = new Point(paddingLarge, bounds.Bottom);
                // The width argument equals the heading's, tile width minus two PaddingLarge,
                // written out inline; size and line limit come from the wrap item.
                LiveTileContentTextElement bodyElement = TileTemplateLayoutManager.CreateMultilineTextElement(
                    resolutionScale,
                    metrics,
                    tileSize.Width - paddingLarge * 2,
                    bodyText, content.TextBodyWrap.TextSize,
                    content.TextBodyWrap.MaxLines, location
                    );

                elements.Add(bodyElement);
            }

            return elements;
        }
        #endregion // _TileWideText09

        #region _TileWideText10
        /// <summary>
        /// Places a heading, then a narrow prefix column beside a wide text column, each holding up
        /// to four single-line rows that start at the heading's bottom. The prefix column is a
        /// third of the small image-collection width; with a logo, the fourth row of each column is
        /// dropped.
        /// </summary>
        private List<LiveTileContentElementBase> GetElements_TileWideText10(TileWideText10 content)
        {
            // 
            // Display: Text(10lines) Small Two Columns width PrefixText
            //         Heading(large)
            //Heading
            //ABC                                   Text(10 lines)
            //ABC                                   Small Two Columns
            //ABC                                   Read in col
            //ABC                                   Width PrefixText
            //ABC
            //ABC
            ResolutionScale resolutionScale = this.ResolutionScale;
            UltraLiveTileViewMetrics metrics = this.control.Metrics;
            List<LiveTileContentElementBase> elements = new List<LiveTileContentElementBase>();
            int paddingLarge = this.PaddingLarge;
            int paddingSmall = this.PaddingSmall;
            Point location = Point.Empty;
            Size size = Size.Empty;
            Size tileSize = metrics[resolutionScale].TileSizeWide;
            
            // Used only for the heading; each column pass replaces it.
            int constrainingWidth = tileSize.Width - (paddingLarge * 2);

            // Heading Text
            // 
            // Text(large)
            // 
            location = new Point(paddingLarge, paddingSmall);

            LiveTileContentTextElement headingElement = new LiveTileContentTextElement(content.TextHeading);

            size = headingElement.GetDefaultSize(metrics, resolutionScale, constrainingWidth);

            Rectangle bounds = new Rectangle(location, size);
            headingElement.Bounds = bounds;

            elements.Add(headingElement);

            // Body Text
            // 
            LiveTileContentTextElement bodyElement = null;

            // With a small image-collection width of 90 this is 30.
            int prefixColumnWidth = GetPrefixColumnWidth(metrics, resolutionScale);

            // Two columns
            // 
            for (int colIndex = 1; colIndex <= 2; colIndex++)
            {
                // Both columns restart at the heading's bottom.
                int currentY = headingElement.Bounds.Bottom;
                // The text column starts after the prefix column plus PaddingSmall: 12 + 30 + 6 =
                // 48.
                int currentX = (colIndex == 1) ? paddingLarge : paddingLarge + prefixColumnWidth + paddingSmall;
                // The text column width is the tile width minus the prefix column, two
                // PaddingLarge and PaddingSmall: 310 - 30 - 24 - 6 = 250, ending at 48 + 250 =
                // 298, PaddingLarge from the edge.
                constrainingWidth = (colIndex == 1) ? prefixColumnWidth :
                    tileSize.Width - prefixColumnWidth - paddingLarge * 2 - paddingSmall;

                string[] columns = (colIndex == 1) ?
                    new string[] {
                        content.TextPrefixCol1Row1.Text,
                        content.TextPrefixCol1Row2.Text,
                        content.TextPrefixCol1Row3.Text,
                        content.TextPrefixCol1Row4.Text
                    } : new string[] {
                        content.TextCol2Row1.Text,
                        content.TextCol2Row2.Text,
                        content.TextCol2Row3.Text,
                        content.TextCol2Row4.Text,
                    };
                int colCount = columns.Length;

                bool logoSpecialCase = content.LogoType != ContentLogoType.None;
                // The logo break applies per column, so both lose their fourth row when a logo is
                // shown.
                for (int colTextIndex = 0; colTextIndex < colCount; colTextIndex++)
                {
                    // Special case for the logo - don't allot a row to the logo in the 
                    // 4th row for mixed content
                    if (logoSpecialCase && colTextIndex == colCount - 1)
                        break;

                    string colText = columns[colTextIndex];
                    if (string.IsNullOrEmpty(colText) == false)
                    {
                        location = new Point(currentX, currentY);
                        // One line at Normal size in both columns, so prefix text that is too wide
                        // is measured against the narrow prefix width.
                        bodyElement = new LiveTileContentTextElement(colText, 1, TileTemplateTextSize.Normal);

                        size = bodyElement.GetDefaultSize(metrics, resolutionScale, constrainingWidth);
                        
                        bounds = new Rectangle(location, size);
                        bodyElement.Bounds = bounds;

                        elements.Add(bodyElement);

                        currentY += size.Height;
                    }
                }
            } // End of for

            return elements;
        }
        #endregion // _TileWideText10

        #region _TileWideText11
        /// <summary>
        /// Places a prefix column and a text column of up to five single-line rows each, with no
        /// heading; both start PaddingLarge from the top. Column widths follow the same formulas as
        /// TileWideText10, and with a logo each column loses its fifth row.
        /// </summary>
        private List<LiveTileContentElementBase> GetElements_TileWideText11(TileWideText11 content)
        {
            // 
            // Display: Small text(14lines)  Text width PrefixText and Text width PrefixText
            // 
            ResolutionScale resolutionScale = this.ResolutionScale;
            UltraLiveTileViewMetrics metrics = this.control.Metrics;
            List<LiveTileContentElementBase> elements = new List<LiveTileContentElementBase>();
            int paddingLarge = this.PaddingLarge;
            int paddingSmall = this.PaddingSmall;
            Point location = Point.Empty;
            Size size = Size.Empty;
            Size tileSize = metrics[resolutionScale].TileSizeWide;
            
            // Replaced in each column pass before use.
            int constrainingWidth = tileSize.Width - (paddingLarge * 2);

            LiveTileContentTextElement bodyElement = null;

            // A third of the small image-collection width, shared by both passes.
            int prefixColumnWidth = GetPrefixColumnWidth(metrics, resolutionScale);

            // Two columns
            // 
            for (int colIndex = 1; colIndex <= 2; colIndex++)
            {
                // Reset per column so both columns start at PaddingLarge.
                int currentY = paddingLarge;
                int currentX = (colIndex == 1) ? paddingLarge : paddingLarge + prefixColumnWidth + paddingSmall;
                // Same split as TileWideText10: the prefix width on the left, and the tile width
                // minus prefix, two PaddingLarge and PaddingSmall on the right.
                constrainingWidth = (colIndex == 1) ? prefixColumnWidth :
                    tileSize.Width - prefixColumnWidth - paddingLarge * 2 - paddingSmall;

                string[] columns = (colIndex == 1) ?
                    new string[] {
                        content.TextPrefixCol1Row1.Text,
                        content.TextPrefixCol1Row2.Text,
                        content.TextPrefixCol1Row3.Text,
                        content.TextPrefixCol1Row4.Text,
                        content.TextPrefixCol1Row5.Text
                    } : new string[] {
                        content.TextCol2Row1.Text,
                        content.TextCol2Row2.Text,
                        content.TextCol2Row3.Text,
                        content.TextCol2Row4.Text,
                        content.TextCol2Row5.Text,
                    };
                int colCount = columns.Length;

                bool logoSpecialCase = content.LogoType != ContentLogoType.None;
                // With a logo, index 4 breaks in each column.
                for (int colTextIndex = 0; colTextIndex < colCount; colTextIndex++)
                {
                    // Special case for the logo - don't allot a row to the logo in the 
                    // last row for mixed content
                    if (logoSpecialCase && colTextIndex == colCount - 1)
                        break;

                    string colText = columns[colTextIndex];
                    if (string.IsNullOrEmpty(colText) == false)
                    {
                        location = new Point(currentX, currentY);
                        // One line at Normal size for every row.
                        bodyElement = new LiveTileContentTextElement(colText, 1, TileTemplateTextSize.Normal);

                        size = bodyElement.GetDefaultSize(metrics, resolutionScale, constrainingWidth);
                        
                        Rectangle bounds = new Rectangle(location, size);
                        bodyElement.Bounds = bounds;

                        elements.Add(bodyElement);

                        currentY += size.Height;
                    }
                }
            } // End of for

            return elements;
        }
        #endregion // _TileWideText11

        #region _TileWideImage
        /// <summary>
        /// Places one image at the tile origin, sized by metrics.GetImageSize for the image's
        /// TemplateImageSize at the current scale; content.Image must be set, since that size is
        /// read from it.
        /// </summary>
        private List<LiveTileContentElementBase> GetElements_TileWideImage(TileWideImage content)
        {
            ResolutionScale resolutionScale = this.control.ResolutionScale;
            UltraLiveTileViewMetrics metrics = this.control.Metrics;

            List<LiveTileContentElementBase> elements = new List<LiveTileContentElementBase>();

            // Constructed with the owning content, then given its Image.
            LiveTileContentImageElement imageElement = new LiveTileContentImageElement(content);
            imageElement.Image = content.Image;

            Size size = metrics.GetImageSize(resolutionScale, content.Image.TemplateImageSize, null);

            // Anchored at the tile origin with no padding.
            imageElement.Bounds = new Rectangle(Point.Empty, size);

            elements.Add(imageElement);

            return elements;
        }
        #endregion // _TileWideImage

        #region _TileWideImageCollection
        /// <summary>
        /// Places a main image at the origin and a two-by-two grid of small images to its right,
        /// all sized from the image-collection metrics. Border sides are chosen so that the drawn
        /// edges separate the main image from the grid and the grid cells from each other. With a
        /// main width of 150 and small images of 80 by 75, the grid cells start at (150,0),
        /// (230,0), (150,75) and (230,75).
        /// </summary>
        private List<LiveTileContentElementBase> GetElements_TileWideImageCollection(TileWideImageCollection content)
        {
            ResolutionScale resolutionScale = this.control.ResolutionScale;
            UltraLiveTileViewMetrics metrics = this.control.Metrics;

            List<LiveTileContentElementBase> elements = new List<LiveTileContentElementBase>();

            LiveTileContentImageElement imageElement = null;
            
            // The main image's size comes from the ImageCollectionMain metric, not from the
            // image's own TemplateImageSize.
            Size imgSizeMain = metrics.GetImageSize(resolutionScale, TileImageSize.ImageCollectionMain);
            // One size shared by all four grid cells.
            Size imgSizeSmall = metrics.GetImageSize(resolutionScale, TileImageSize.ImageCollectionSmall);
            Point location = Point.Empty;

            // Main
            imageElement = new LiveTileContentImageElement(content);
            imageElement.Image = content.ImageMain;
            imageElement.Bounds = new Rectangle(location, imgSizeMain);
            // A right border on the main image separates it from the grid.
            imageElement.BorderSides = Border3DSide.Right;
            elements.Add(imageElement);

            // Small
            location = new Point(imgSizeMain.Width, 0);
            
            imageElement = new LiveTileContentImageElement(content);
            imageElement.Image = content.ImageSmallCol1Row1;
            imageElement.Bounds = new Rectangle(location, imgSizeSmall);
            // Right and bottom borders draw the grid's inner vertical and horizontal lines from
            // this cell.
            imageElement.BorderSides = Border3DSide.Right | Border3DSide.Bottom;
            elements.Add(imageElement);

            // Top-right cell, one small width further right.
            location = new Point(imgSizeMain.Width + imgSizeSmall.Width, 0);
            imageElement = new LiveTileContentImageElement(content);
            imageElement.Image = content.ImageSmallCol2Row1;
            imageElement.Bounds = new Rectangle(location, imgSizeSmall);
            // Only a bottom border: its right side is the tile edge.
            imageElement.BorderSides = Border3DSide.Bottom;
            elements.Add(imageElement);

            // Bottom-left cell, one small height down.
            location = new Point(imgSizeMain.Width, imgSizeSmall.Height);
            imageElement = new LiveTileContentImageElement(content);
            imageElement.Image = content.ImageSmallCol1Row2;
            imageElement.Bounds = new Rectangle(location, imgSizeSmall);
            // Only a right border; the cell above already draws the line between them.
            imageElement.BorderSides = Border3DSide.Right;
            elements.Add(imageElement);

            // Bottom-right cell, diagonal from the top-left one.
            location = new Point(imgSizeMain.Width + imgSizeSmall.Width, imgSizeSmall.Height);
            imageElement = new LiveTileContentImageElement(content);
            imageElement.Image = content.ImageSmallCol2Row2;
            imageElement.Bounds = new Rectangle(location, imgSizeSmall);
            // No border sides are set, as the neighbouring cells already draw the lines between
            // them.
            elements.Add(imageElement);

            return elements;
        }
        #endregion // _TileWideImageCollection

        #region _TileWideImageAndText01
        /// <summary>
        /// Fills the whole wide tile with the image, clipped to the logo area, and places a caption
        /// in the logo strip at the bottom, to the right of the logo image area. The caption is
        /// measured against a width that leaves the same margin on both sides.
        /// </summary>
        private List<LiveTileContentElementBase> GetElements_TileWideImageAndText01(TileWideImageAndText01 content)
        {
            ResolutionScale resolutionScale = this.control.ResolutionScale;
            UltraLiveTileViewMetrics metrics = this.control.Metrics;

            List<LiveTileContentElementBase> elements = new List<LiveTileContentElementBase>();

            LiveTileContentImageElement imageElement = null;
            Size tileSize = metrics[resolutionScale].TileSizeWide;
            Size logoImageSize = metrics[resolutionScale].LogoImageAreaSize;
            // Height of the strip at the bottom of the tile that holds the logo; the caption's top
            // is placed inside it.
            int logoAreaHeight = metrics[resolutionScale].LogoAreaHeight;
            Point location = Point.Empty;
            Size size;

            int paddingLarge = this.PaddingLarge;
            int paddingSmall = this.PaddingSmall;
            // Half of PaddingSmall with integer division, used as the caption's vertical offset
            // into the logo strip: PaddingSmall 6 gives 3.
            int paddingTiny = paddingSmall / 2;

            // Image
            imageElement = new LiveTileContentImageElement(content);
            imageElement.Image = content.Image;
            // The image bounds cover the full tile size rather than the image's own template size.
            imageElement.Bounds = new Rectangle(location, tileSize);
            // Set so that drawing of the image is limited in relation to the logo area.
            imageElement.ClipToLogoArea = true;

            elements.Add(imageElement);

            // The caption starts after the logo image area plus PaddingLarge and PaddingSmall:
            // with a logo area 30 wide, 30 + 12 + 6 = 48.
            int textLeft = logoImageSize.Width + paddingLarge + paddingSmall;

            // Subtracting textLeft twice leaves the same margin on the right as on the left: 310 -
            // 96 = 214.
            int textWidthConstraint = tileSize.Width - textLeft * 2;

            // The caption's top sits paddingTiny below the start of the logo strip: with a tile
            // height of 150 and a strip of 40, 150 - 40 + 3 = 113.
            location = new Point(textLeft, tileSize.Height - logoAreaHeight + paddingTiny);

            // Built from the caption item as a whole, so its own settings apply.
            LiveTileContentTextElement captionText =
                new LiveTileContentTextElement(content.TextCaptionWrap);

            size = captionText.GetDefaultSize(metrics, resolutionScale, textWidthConstraint);

            captionText.Bounds = new Rectangle(location, size);

            elements.Add(captionText);

            return elements;
        }
        #endregion // _TileWideImageAndText01

        #region _TileWideImageAndText02
        /// <summary>
        /// Same backdrop as TileWideImageAndText01, with two caption lines stacked in the logo
        /// strip to the right of the logo image area instead of one.
        /// </summary>
        private List<LiveTileContentElementBase> GetElements_TileWideImageAndText02(TileWideImageAndText02 content)
        {
            ResolutionScale resolutionScale = this.control.ResolutionScale;
            UltraLiveTileViewMetrics metrics = this.control.Metrics;

            List<LiveTileContentElementBase> elements = new List<LiveTileContentElementBase>();

            LiveTileContentImageElement imageElement = null;
            Size tileSize = metrics[resolutionScale].TileSizeWide;
            Size logoImageSize = metrics[resolutionScale].LogoImageAreaSize;
            int logoAreaHeight = metrics[resolutionScale].LogoAreaHeight;
            Point location = Point.Empty;

            int paddingLarge = this.PaddingLarge;
            int paddingSmall = this.PaddingSmall;
            // Half of PaddingSmall, used as the first caption's offset into the logo strip.
            int paddingTiny = paddingSmall / 2;

            // Image
            imageElement = new LiveTileContentImageElement(content);
            imageElement.Image = content.Image;
            // The image covers the whole tile, clipped in relation to the logo area.
            imageElement.Bounds = new Rectangle(location, tileSize);
            imageElement.ClipToLogoArea = true;

            elements.Add(imageElement);

            // Left edge shared by both captions: logo image area width plus PaddingLarge and
            // PaddingSmall.
            int textLeft = logoImageSize.Width + paddingLarge + paddingSmall;
            // The first caption's top: the start of the logo strip plus paddingTiny.
            location = new Point(textLeft, tileSize.Height - logoAreaHeight + paddingTiny);

            // 
            // Role
            // 
            LiveTileContentTextElement captionText1 = null;
            Size captionText1Size = Size.Empty;

            // Both captions use this symmetric width, leaving textLeft free on each side.
            int textConstrainingWidth = tileSize.Width - textLeft * 2;
            captionText1 = new LiveTileContentTextElement(content.TextCaption1);

            // The measured height of this first caption decides where the second one starts.
            captionText1Size = captionText1.GetDefaultSize(metrics, resolutionScale, textConstrainingWidth);
            captionText1.Bounds = new Rectangle(location, captionText1Size);

            elements.Add(captionText1);

            // 
            // Name
            // 
            // Move to the next Y position
            location.Y += captionText1Size.Height;

            // The second caption starts where the first caption's measured height ends, with no
            // gap.
            LiveTileContentTextElement captionText2 = new LiveTileContentTextElement(content.TextCaption2);

            // Measured against the same width as the first caption.
            Size captionText2Size = captionText2.GetDefaultSize(metrics, resolutionScale, textConstrainingWidth);

            captionText2.Bounds = new Rectangle(location, captionText2Size);

            elements.Add(captionText2);
            return elements;
        }
        #endregion // _TileWideImageAndText02

        #region _TileWideBlockAndText01
        /// <summary>
        /// Builds a left column of up to four single-line rows, then a right-aligned block text
        /// with a bold right-aligned sub-block beneath it on the right side. The left rows are
        /// measured against the tile height plus PaddingSmall as a width, and with a logo the
        /// fourth row is dropped.
        /// </summary>
        private List<LiveTileContentElementBase> GetElements_TileWideBlockAndText01(TileWideBlockAndText01 content)
        {
            ResolutionScale resolutionScale = this.control.ResolutionScale;
            UltraLiveTileViewMetrics metrics = this.control.Metrics;

            List<LiveTileContentElementBase> elements = new List<LiveTileContentElementBase>();

            // Both the left column's width and the block's left edge are derived from this size.
            Size tileSize = metrics[resolutionScale].TileSizeWide;

            // 
            // Block Text
            // 

            Point location = Point.Empty;

            int paddingLarge = this.PaddingLarge;
            int paddingSmall = this.PaddingSmall;

            LiveTileContentTextElement textElement = null;

            // Only the Text strings are kept; each row's size and line count are fixed further
            // down.
            string[] text = new string[] {
                content.TextBody1.Text,
                content.TextBody2.Text,
                content.TextBody3.Text,
                content.TextBody4.Text
            };

            // The left column starts at the PaddingLarge inset on both axes.
            location = new Point(paddingLarge, paddingLarge);

            // Text sized used to wrap left-hand side of text around logo
            int thirdWidth = tileSize.Height + paddingSmall;

            Size size = Size.Empty;
            // Any logo type other than None reserves the final row slot.
            bool logoSpecialCase = content.LogoType != ContentLogoType.None;
            int textCount = text.Length;

            // Left rows are constrained to thirdWidth, the tile height plus PaddingSmall, not to a
            // fraction of the tile width: a tile 150 high with PaddingSmall 6 gives 156.
            for (int index = 0; index < textCount; index++)
            {
                // Special case for the logo - don't allot a row to the logo in the 
                // last row for mixed content
                if (logoSpecialCase && index == textCount - 1)
                    break;

                string textText = text[index];
                if (string.IsNullOrEmpty(textText) == false)
                {
                    // One line at Normal size per row.
                    textElement = new LiveTileContentTextElement(textText, 1, TileTemplateTextSize.Normal);
                    size = textElement.GetDefaultSize(metrics, resolutionScale, thirdWidth);
                    textElement.Bounds = new Rectangle(location, size);

                    elements.Add(textElement);
                    // Advances by the measured height; empty slots add nothing.
                    location.Y += size.Height;
                }
            }

            // Block
            int blockElementLeft = thirdWidth + paddingLarge + paddingSmall;

            
            Font cachedBlockFont = metrics.Internal.FontServer[resolutionScale, TileTemplateTextSize.Block];

            // The block sits PaddingSmall from the top and starts at thirdWidth plus PaddingLarge
            // and PaddingSmall: 156 + 18 = 174.
            location = new Point(blockElementLeft, paddingSmall);

            LiveTileContentTextElement blockTextElement = new LiveTileContentTextElement(content.TextBlock);

            // Measured without a width limit; only the height is kept from this result.
            size = blockTextElement.GetDefaultSize(metrics, resolutionScale);
            // The width is stretched to reach PaddingLarge from the right edge, 310 - 174 - 12 =
            // 124, giving right alignment room to work.
            size = new Size(tileSize.Width - blockElementLeft - paddingLarge, size.Height);

            Rectangle bounds = new Rectangle(location, size);
            blockTextElement.Bounds = bounds;
            // Right alignment within the stretched bounds pushes the text toward the tile's right
            // side.
            blockTextElement.RightAlign = true;

            // Holds the block's bottom Y, which becomes the sub-block's top.
            int blockTextHeight = blockTextElement.Bounds.Bottom;

            elements.Add(blockTextElement);


            // Block Sub

            int blockSubTextWidth = tileSize.Width - blockElementLeft - paddingLarge;

            // The sub-block starts exactly under the block, at the same left edge.
            location = new Point(blockElementLeft, blockTextHeight);
            LiveTileContentTextElement bodyElement = new LiveTileContentTextElement(content.TextSubBlock);

            // Measured without a width, then widened to the same right-hand span as the block.
            size = bodyElement.GetDefaultSize(metrics, resolutionScale);
            size = new Size(tileSize.Width - blockElementLeft - paddingLarge, size.Height);

            bounds = new Rectangle(location, size);
            bodyElement.Bounds = bounds;
            bodyElement.RightAlign = true;
            // Bold and right-aligned, matching the block's alignment.
            bodyElement.FontBold = true;

            elements.Add(bodyElement);

            return elements;
        }
        #endregion // _TileWideBlockAndText01

        #region _TileWideBlockAndText02
        /// <summary>
        /// Places one wrapped body on the left, measured against the tile height plus PaddingLarge
        /// as a width, and a right-aligned block with a bold sub-block on the right. The body is
        /// left out when its text is null or empty; block and sub-block are always added.
        /// </summary>
        private List<LiveTileContentElementBase> GetElements_TileWideBlockAndText02(TileWideBlockAndText02 content)
        {
            ResolutionScale resolutionScale = this.control.ResolutionScale;
            UltraLiveTileViewMetrics metrics = this.control.Metrics;

            List<LiveTileContentElementBase> elements = new List<LiveTileContentElementBase>();

            Size tileSize = metrics[resolutionScale].TileSizeWide;

            // 
            // Block Text
            // 

            Point location = Point.Empty;

            int paddingLarge = this.PaddingLarge;
            int paddingSmall = this.PaddingSmall;

            LiveTileContentTextElement textElement = null;
         

            // Start of the left column, reassigned inside the branch to the same value.
            location = new Point(paddingLarge, paddingLarge);

            // The tile height plus PaddingLarge serves as the body's width: a tile 150 high with
            // PaddingLarge 12 gives 162.
            int thirdWidth = tileSize.Height + paddingLarge;

            Size size = Size.Empty;
       
            // Only the body is conditional; the block elements follow in every case.
            string bodyText = content.TextBodyWrap.Text;
            if (string.IsNullOrEmpty(bodyText) == false)
            {
                location = new Point(paddingLarge, paddingLarge);
                // Width, size and line limit feed CreateMultilineTextElement; the wrap item's
                // MaxLines caps the measured height.
                textElement = TileTemplateLayoutManager.CreateMultilineTextElement(
                    resolutionScale,
                    metrics,
                    thirdWidth,
                    bodyText,
                    content.TextBodyWrap.TextSize,
                    content.TextBodyWrap.MaxLines,
                    location
                    );

                elements.Add(textElement);
            }


            // Block
            int blockElementLeft = thirdWidth + paddingLarge * 2;


            Font cachedBlockFont = metrics.Internal.FontServer[resolutionScale, TileTemplateTextSize.Block];

            // The block column starts at thirdWidth plus two PaddingLarge, 162 + 24 = 186, and
            // sits PaddingSmall from the top.
            location = new Point(blockElementLeft, paddingSmall);

            LiveTileContentTextElement blockTextElement = new LiveTileContentTextElement(content.TextBlock);

            // Measured without a width; only the height survives the next line.
            size = blockTextElement.GetDefaultSize(metrics, resolutionScale);
            // Stretched to reach PaddingLarge from the right edge: 310 - 186 - 12 = 112.
            size = new Size(tileSize.Width - blockElementLeft - paddingLarge, size.Height);

            Rectangle bounds = new Rectangle(location, size);
            blockTextElement.Bounds = bounds;
            // Right alignment within the stretched bounds places the text against the right side.
            blockTextElement.RightAlign = true;

            // Holds the block's bottom Y, used as the sub-block's top.
            int blockTextHeight = blockTextElement.Bounds.Bottom;

            elements.Add(blockTextElement);


            // Block Sub

            int blockSubTextWidth = tileSize.Width - blockElementLeft - paddingLarge;

            // Directly under the block at the same left edge.
            location = new Point(blockElementLeft, blockTextHeight);
            LiveTileContentTextElement bodyElement = new LiveTileContentTextElement(content.TextSubBlock);

            // Measured without a width, then widened to the block's span.
            size = bodyElement.GetDefaultSize(metrics, resolutionScale);
            size = new Size(tileSize.Width - blockElementLeft - paddingLarge, size.Height);

            bounds = new Rectangle(location, size);
            bodyElement.Bounds = bounds;
            bodyElement.RightAlign = true;
            // Bold, matching the other sub-block elements in this file.
            bodyElement.FontBold = true;

            elements.Add(bodyElement);

            return elements;
        }
        #endregion // _TileWideBlockAndText02

        #region _TileWideSmallImageAndText

        #region _TileWideSmallImageAndText01
        /// <summary>
        /// Places a small square image at the PaddingLarge inset and a wrapped heading to its
        /// right, sized through CreateMultilineTextElement. The heading is left out when its text
        /// is null or empty; the image is always added.
        /// </summary>
        private List<LiveTileContentElementBase> GetElements_TileWideSmallImageAndText01(TileWideSmallImageAndText01 content)
        {
            ResolutionScale resolutionScale = this.control.ResolutionScale;
            UltraLiveTileViewMetrics metrics = this.control.Metrics;

            List<LiveTileContentElementBase> elements = new List<LiveTileContentElementBase>();

            Size tileSize = metrics[resolutionScale].TileSizeWide;

            // 
            // Heading Text
            // 

            Point location = Point.Empty;

            int paddingLarge = this.PaddingLarge;
            int paddingSmall = this.PaddingSmall;

            LiveTileContentTextElement textElement = null;
            // Used as the image's top-left; the heading computes its own location.
            location = new Point(paddingLarge, paddingLarge);
            Size size = Size.Empty;

            // Image
            // 
            Size imageSmallSize = metrics.GetImageSize(resolutionScale, TileImageSize.Small80x80);

            LiveTileContentImageElement imageElement = null;

            // Sized by the Small80x80 metric at the current scale, not by the image's own
            // TemplateImageSize.
            imageElement = new LiveTileContentImageElement(content);
            imageElement.Image = content.Image;
            imageElement.Bounds = new Rectangle(location, imageSmallSize);

            elements.Add(imageElement);

            // The text width is the tile width minus two PaddingLarge, PaddingSmall and the image
            // width: 310 - 24 - 6 - 80 = 200. With the text starting at 98, it ends at 298,
            // PaddingLarge from the edge.
            int constrainingWidth = tileSize.Width - paddingLarge * 2 - paddingSmall - imageSmallSize.Width;

            // 
            // Text
            string bodyText = content.TextHeadingWrap.Text;

            if (string.IsNullOrEmpty(bodyText) == false)
            {
                // The font server's top offset for Heading text at this scale.
                int topOffset = metrics.Internal.FontServer.GetTopOffset(resolutionScale, TileTemplateTextSize.Heading);
                // The heading starts above PaddingLarge by that offset: an offset of 4 with
                // PaddingLarge 12 gives a top of 8.
                int baseLocationY = paddingLarge - topOffset;

                // Text starts after the image plus PaddingSmall: 12 + 80 + 6 = 98.
                location = new Point(paddingLarge + imageSmallSize.Width + paddingSmall, baseLocationY);

                // Size and line limit come from the heading wrap item.
                textElement = TileTemplateLayoutManager.CreateMultilineTextElement(
                    resolutionScale,
                    metrics,
                    constrainingWidth,
                    bodyText,
                    content.TextHeadingWrap.TextSize,
                    content.TextHeadingWrap.MaxLines,
                    location
                    );
                elements.Add(textElement);
            }

            return elements;
        }
        #endregion // _TileWideSmallImageAndText01

        #region _TileWideSmallImageAndText02
        /// <summary>
        /// Places a small image at the PaddingLarge inset, then to its right a heading and up to
        /// four single-line rows beneath it. With a logo, the fourth row is dropped.
        /// </summary>
        private List<LiveTileContentElementBase> GetElements_TileWideSmallImageAndText02(TileWideSmallImageAndText02 content)
        {
            ResolutionScale resolutionScale = this.control.ResolutionScale;
            UltraLiveTileViewMetrics metrics = this.control.Metrics;

            List<LiveTileContentElementBase> elements = new List<LiveTileContentElementBase>();

            Size tileSize = metrics[resolutionScale].TileSizeWide;

            // 
            // Heading Text
            // 


            int paddingLarge = this.PaddingLarge;
            int paddingSmall = this.PaddingSmall;

            // The image's top-left corner.
            Point location = new Point(paddingLarge, paddingLarge);
            Size size = Size.Empty;

            // Image
            // 
            Size imageSmallSize = metrics.GetImageSize(resolutionScale, TileImageSize.Small80x80);

            LiveTileContentImageElement imageElement = null;

            imageElement = new LiveTileContentImageElement(content);
            imageElement.Image = content.Image;
            // Sized by the Small80x80 metric.
            imageElement.Bounds = new Rectangle(location, imageSmallSize);

            elements.Add(imageElement);

            // Same width formula as TileWideSmallImageAndText01: 310 - 24 - 80 - 6 = 200.
            int constrainingWidth = tileSize.Width - paddingLarge * 2 - imageSmallSize.Width - paddingSmall;

            // 
            // Text
            int x = imageSmallSize.Width + paddingLarge + paddingSmall;
            // Heading top offset, used once to raise the heading above PaddingLarge.
            int topOffset = metrics.Internal.FontServer.GetTopOffset(resolutionScale, TileTemplateTextSize.Heading);
            // Text column x is the image width plus PaddingLarge and PaddingSmall; the heading's
            // top is PaddingLarge minus the offset.
            location = new Point(x, paddingLarge - topOffset);

            // Built from the heading item as a whole.
            LiveTileContentTextElement contentTextElement = new LiveTileContentTextElement(content.TextHeading);

            size = contentTextElement.GetDefaultSize(metrics, resolutionScale, constrainingWidth);

            Rectangle bounds = new Rectangle(location, size);
            contentTextElement.Bounds = bounds;

            // From here on topOffset holds the running Y for the rows below the heading, starting
            // at the heading's bottom; it no longer holds the font offset.
            topOffset = bounds.Bottom;

            elements.Add(contentTextElement);

            // 
            // Text
            LiveTileContentTextElement textElement = null;

            string[] text = new string[] { 
                content.TextBody1.Text,
                content.TextBody2.Text,
                content.TextBody3.Text,
                content.TextBody4.Text
            };

            // Any logo type other than None reserves the last row slot.
            bool logoSpecialCase = content.LogoType != ContentLogoType.None;
            int textCount = text.Length;

            // With a logo, index 3 breaks, leaving at most three rows.
            for (int index = 0; index < textCount; index++)
            {
                // Special case for the logo - don't allot a row to the logo in the 
                // last row for mixed content
                if (logoSpecialCase && index == textCount - 1)
                    break;

                string textText = text[index];
                if (string.IsNullOrEmpty(textText) == false)
                {
                    // Rows stay in the text column to the right of the image.
                    location = new Point(x, topOffset);

                    // One line at Normal size per row.
                    textElement = new LiveTileContentTextElement(textText, 1, TileTemplateTextSize.Normal);

                    size = textElement.GetDefaultSize(metrics, resolutionScale, constrainingWidth);

                    bounds = new Rectangle(location, size);
                    textElement.Bounds = bounds;

                    elements.Add(textElement);
                    // Advances the running Y by the measured row height.
                    topOffset += size.Height;
                }
            }

            return elements;
        }
        #endregion // _TileWideSmallImageAndText02

        #region _TileWideSmallImageAndText03
        /// <summary>
        /// Places a small image at the PaddingLarge inset and a wrapped body to its right, with no
        /// heading. The body is left out when its text is null or empty.
        /// </summary>
        private List<LiveTileContentElementBase> GetElements_TileWideSmallImageAndText03(TileWideSmallImageAndText03 content)
        {
            ResolutionScale resolutionScale = this.control.ResolutionScale;
            UltraLiveTileViewMetrics metrics = this.control.Metrics;

            List<LiveTileContentElementBase> elements = new List<LiveTileContentElementBase>();

            Size tileSize = metrics[resolutionScale].TileSizeWide;

            // 
            // Heading Text
            // 

            Point location = Point.Empty;

            int paddingLarge = this.PaddingLarge;
            int paddingSmall = this.PaddingSmall;

            // The image's top-left, at the PaddingLarge inset on both axes.
            location = new Point(paddingLarge, paddingLarge);

            Size size = Size.Empty;

            // Image
            // 
            Size imageSmallSize = metrics.GetImageSize(resolutionScale, TileImageSize.Small80x80);
            LiveTileContentImageElement imageElement = null;

            imageElement = new LiveTileContentImageElement(content);
            imageElement.Image = content.Image;
            // Sized by the Small80x80 metric at the current scale.
            imageElement.Bounds = new Rectangle(location, imageSmallSize);

            elements.Add(imageElement);

            // Tile width minus two PaddingLarge, the image width and PaddingSmall, which ends the
            // body PaddingLarge from the right edge.
            int constrainingWidth = tileSize.Width - paddingLarge * 2 - imageSmallSize.Width - paddingSmall;

            // 
            // Text
            string bodyText = content.TextBodyWrap.Text;
            // Text column starts after the image plus PaddingSmall.
            int x = paddingLarge + imageSmallSize.Width + paddingSmall;
            if (string.IsNullOrEmpty(bodyText) == false)
            {
                // The body's top is plain PaddingLarge, with no heading offset, so it lines up
                // with the image's top.
                location = new Point(x, paddingLarge);
                // Size and line limit come from the wrap item.
                LiveTileContentTextElement bodyElement = TileTemplateLayoutManager.CreateMultilineTextElement(
                    resolutionScale,
                    metrics,
                    constrainingWidth,
                    bodyText,
                    content.TextBodyWrap.TextSize,
                    content.TextBodyWrap.MaxLines,
                    location
                    );
                elements.Add(bodyElement);
            }

            return elements;
        }
        #endregion // _TileWideSmallImageAndText03

        #region _TileWideSmallImageAndText04
        /// <summary>
        /// Places a small image at the PaddingLarge inset, then to its right a heading and a
        /// wrapped body below it. The body is left out when its text is null or empty; the image
        /// and heading are always added.
        /// </summary>
        private List<LiveTileContentElementBase> GetElements_TileWideSmallImageAndText04(TileWideSmallImageAndText04 content)
        {
            ResolutionScale resolutionScale = this.control.ResolutionScale;
            UltraLiveTileViewMetrics metrics = this.control.Metrics;

            List<LiveTileContentElementBase> elements = new List<LiveTileContentElementBase>();

            Size tileSize = metrics[resolutionScale].TileSizeWide;

            // 
            // Heading Text
            // 
            
            int paddingLarge = this.PaddingLarge;
            int paddingSmall = this.PaddingSmall;

            // The image's top-left corner.
            Point location = new Point(paddingLarge, paddingLarge);
            Size size = Size.Empty;

            // Image
            // 
            Size imageSmallSize = metrics.GetImageSize(resolutionScale, TileImageSize.Small80x80);

            LiveTileContentImageElement imageElement = null;

            imageElement = new LiveTileContentImageElement(content);
            imageElement.Image = content.Image;
            // Sized by the Small80x80 metric.
            imageElement.Bounds = new Rectangle(location, imageSmallSize);

            elements.Add(imageElement);

            // Text column x: PaddingLarge, the image width and PaddingSmall.
            int x = paddingLarge + imageSmallSize.Width + paddingSmall;
            // Heading top offset for this scale.
            int topOffset = metrics.Internal.FontServer.GetTopOffset(resolutionScale, TileTemplateTextSize.Heading);
            // The heading is raised above PaddingLarge by that offset.
            location = new Point(x, paddingLarge - topOffset);
            
            // 
            // Text
            int constrainingWidth = tileSize.Width - paddingLarge * 2 - imageSmallSize.Width - paddingSmall;
            LiveTileContentTextElement contentTextElement = new LiveTileContentTextElement(content.TextHeading);

            size = contentTextElement.GetDefaultSize(metrics, resolutionScale, constrainingWidth);
            
            Rectangle bounds = new Rectangle(location, size);
            contentTextElement.Bounds = bounds;

            // topOffset is reused as the heading's bottom Y, the top of the body below.
            topOffset = bounds.Bottom;

            elements.Add(contentTextElement);

            LiveTileContentTextElement textElement = null;
            string bodyText = content.TextBodyWrap.Text;
            if (string.IsNullOrEmpty(bodyText) == false)
            {
                location = new Point(x, topOffset);
                // The body's size and line limit come from the wrap item.
                textElement = TileTemplateLayoutManager.CreateMultilineTextElement(
                    resolutionScale,
                    metrics,
                    constrainingWidth,
                    bodyText,
                    content.TextBodyWrap.TextSize,
                    content.TextBodyWrap.MaxLines,
                    location
                    );

                elements.Add(textElement);
            }

            return elements;
        }
        #endregion // _TileWideSmallImageAndText04

        #region _TileWideSmallImageAndText05
        /// <summary>
        /// Mirrors the small-image layout: the heading and wrapped body are on the left and a
        /// portrait image sits on the right. The text width leaves exactly PaddingSmall between the
        /// text and the image. The body is left out when its text is null or empty.
        /// </summary>
        private List<LiveTileContentElementBase> GetElements_TileWideSmallImageAndText05(TileWideSmallImageAndText05 content)
        {
            ResolutionScale resolutionScale = this.control.ResolutionScale;
            UltraLiveTileViewMetrics metrics = this.control.Metrics;

            List<LiveTileContentElementBase> elements = new List<LiveTileContentElementBase>();

            Size tileSize = metrics[resolutionScale].TileSizeWide;

            // 
            // Heading Text
            // 
            
            int paddingLarge = this.PaddingLarge;
            int paddingSmall = this.PaddingSmall;

            Point location = new Point(paddingLarge, paddingLarge);
            Size size = Size.Empty;

            // 
            // Image
            // 
            Size imageSmallSize = metrics.GetImageSize(resolutionScale, TileImageSize.SmallPortrait);

            // Text starts at PaddingLarge, so it ends at the tile width minus PaddingLarge,
            // PaddingSmall and the image width. The image starts at the tile width minus
            // PaddingLarge and the image width, so exactly PaddingSmall separates them.
            int constrainingWidth = tileSize.Width - paddingLarge * 2 - imageSmallSize.Width - paddingSmall;

            // Heading top offset for this scale.
            int topOffset = metrics.Internal.FontServer.GetTopOffset(resolutionScale, TileTemplateTextSize.Heading);
            // The heading starts above PaddingLarge by that offset.
            int locationY = paddingLarge - topOffset;
            
            // 
            // Text
            location = new Point(paddingLarge, locationY);
            LiveTileContentTextElement contentTextElement = new LiveTileContentTextElement(content.TextHeading);

            size = contentTextElement.GetDefaultSize(metrics, resolutionScale, constrainingWidth);

            Rectangle bounds = new Rectangle(location, size);
            contentTextElement.Bounds = bounds;

            // Reused as the heading's bottom, the top of the body.
            locationY = bounds.Bottom;

            elements.Add(contentTextElement);

            LiveTileContentTextElement textElement = null;
            string bodyText = content.TextBodyWrap.Text;
            if (string.IsNullOrEmpty(bodyText) == false)
            {
                location = new Point(paddingLarge, locationY);
                // Size and line limit come from the wrap item.
                textElement = TileTemplateLayoutManager.CreateMultilineTextElement(
                    resolutionScale,
                    metrics,
                    constrainingWidth,
                    bodyText,
                    content.TextBodyWrap.TextSize,
                    content.TextBodyWrap.MaxLines,
                    location
                    );

                elements.Add(textElement);
            }

            // 
            // Image
            LiveTileContentImageElement imageElement = null;

            // Right-aligned: PaddingLarge from the right edge. With a width of 310 and an image 60
            // wide, x = 310 - 12 - 60 = 238.
            int x = tileSize.Width - paddingLarge - imageSmallSize.Width;
            location = new Point(x, paddingLarge);

            imageElement = new LiveTileContentImageElement(content);
            imageElement.Image = content.Image;
            // Added last, after the text elements.
            imageElement.Bounds = new Rectangle(location, imageSmallSize);

            elements.Add(imageElement);

            return elements;
        }
        #endregion // _TileWideSmallImageAndText05
        #endregion // _TileWideSmallImageAndText
        #endregion // Wide

        #region Large

        #region _TileLargeBlockAndText01
        /// <summary>
        /// Lays out a large tile in two parts. The upper part holds a heading and two body lines
        /// across the full width. The lower part, starting at half the tile width, holds up to four
        /// body lines on the left, a right-aligned block and a bold sub-block on the right. The
        /// width of the lower-left lines depends on the measured width of the sub-block.
        /// </summary>
        private List<LiveTileContentElementBase> GetElements_TileLargeBlockAndText01(TileLargeBlockAndText01 content)
        {
            ResolutionScale resolutionScale = this.control.ResolutionScale;
            UltraLiveTileViewMetrics metrics = this.control.Metrics;

            List<LiveTileContentElementBase> elements = new List<LiveTileContentElementBase>();

            Size size = Size.Empty;

            // Every position in this builder derives from the large tile's width.
            int width = metrics[resolutionScale].TileSizeLarge.Width;
            // The lower part starts here: half the width, 155 for a width of 310.
            int height = width / 2;

            Point location = Point.Empty;

            int paddingLarge = this.PaddingLarge;
            int paddingSmall = this.PaddingSmall;
            
            string text = null;

            // ------------ [Heading] textWidthConstraining

            location = new Point(paddingLarge, paddingLarge);

            // Full inner width, shared by the heading, the first two body lines and the sub-block.
            int textWidthConstrain = width - paddingLarge * 2;
            // Heading top offset for this scale.
            int topOffset = metrics.Internal.FontServer.GetTopOffset(resolutionScale, TileTemplateTextSize.Heading);
            // The heading is raised above PaddingLarge by the offset.
            int textTopLocationY = paddingLarge - topOffset;
            location = new Point(paddingLarge, textTopLocationY);

            // Size is forced to Heading regardless of the item's TextSize; only the item's Text
            // and MaxLines are used.
            LiveTileContentTextElement textElement = TileTemplateLayoutManager.CreateMultilineTextElement(
                resolutionScale,
                metrics,
                textWidthConstrain,
                content.TextHeading.Text, TileTemplateTextSize.Heading,
                content.TextHeading.MaxLines,
                location
                );

            // The upper body lines start PaddingSmall below the heading.
            textTopLocationY = textElement.Bounds.Bottom + paddingSmall;
            elements.Add(textElement);

            // Body Text
            // --------------------------------------------------------
            // [Body][Block]
            // [Body][Block],
            // [Body][Subblock]     widthConstrainEx
            // [Body][Subblock]  
            // |-----constrain-------------|
            // --------------------------------------------------------
            //[Body]
            //[Body]
            //
            //[Block]
            //[Subblock]     
            //

            textElement = null;

            // Only the first two body fields belong to the upper part.
            string[] body = new string[] { content.TextBody1.Text, content.TextBody2.Text };

            int textCount = body.Length;

            location = new Point(paddingLarge, textTopLocationY);

            // Each non-empty line is one line at Normal size; empty ones leave no gap.
            for (int index = 0; index <= textCount - 1; index++)
            {
                text = body[index];
                if (string.IsNullOrEmpty(text) == false)
                {
                    textElement = new LiveTileContentTextElement(text, 1, TileTemplateTextSize.Normal);
                    size = textElement.GetDefaultSize(metrics, resolutionScale, textWidthConstrain);

                    textElement.Bounds = new Rectangle(location, size);
                    elements.Add(textElement);

                    // Advances down by each placed line's measured height.
                    location.Y += size.Height;
                }
            }

            textElement = null;

            text = content.TextBlock.Text;
            // The block's width: a third of the tile minus PaddingSmall, 310 / 3 - 6 = 97.
            int widthConstrainEx = width / 3 - paddingSmall;
            // The block's top-left: its right edge sits PaddingSmall from the tile edge, x = 310 -
            // 97 - 6 = 207, at the lower part's top.
            Point blockLocation = new Point(width - widthConstrainEx - paddingSmall, height);

            // A null or empty block text adds no block, and textElement stays null for the check
            // below.
            if (string.IsNullOrEmpty(text) == false)
            {
                location = blockLocation;

                // One line at Block size, right-aligned.
                textElement = new LiveTileContentTextElement(text, 1, TileTemplateTextSize.Block);
                textElement.RightAlign = true;

                size = textElement.GetDefaultSize(metrics, resolutionScale, widthConstrainEx);
                textElement.Bounds = new Rectangle(location, size);
                
                elements.Add(textElement);
            }

            // Added whether or not the block exists; bold and right-aligned.
            LiveTileContentTextElement textElementSub = new LiveTileContentTextElement(content.TextSubBlock);
            textElementSub.FontBold = true;
            textElementSub.RightAlign = true;

            // The sub-block is placed directly under the block text element, using the block's
            // measured height, or where the block would start when there is none.
            if (textElement != null)
            {
                location = textElement.Bounds.Location;
                location.Offset(0, textElement.Bounds.Height);
            }
            else
            {
                location = blockLocation;
            }

            // Measured against the full inner width, not the narrower block width.
            size = textElementSub.GetDefaultSize(metrics, resolutionScale, textWidthConstrain);

            Rectangle bounds = new Rectangle(location, size);
            textElementSub.Bounds = bounds;

            elements.Add(textElementSub);

            // The lower-left lines get whatever the sub-block leaves: with a measured sub-block
            // width of 80, 310 - (12 + 80 + 6) = 212.
            widthConstrainEx = width - (paddingLarge + size.Width + paddingSmall);
            textElement = null;

            // The third to sixth body fields fill the lower-left part.
            body = new string[] { content.TextBody3.Text, content.TextBody4.Text, content.TextBody5.Text, content.TextBody6.Text };

            textCount = body.Length;
            int extraBoddyTextHeight = paddingSmall;
            // The lower-left lines start at the lower part's top, level with the block.
            location = new Point(paddingLarge, height);
            
            for (int index = 0; index <= textCount - 1; index++)
            {
                text = body[index];
                if (string.IsNullOrEmpty(text) == false)
                {
                    textElement = new LiveTileContentTextElement(text, 1, TileTemplateTextSize.Normal);
                    size = textElement.GetDefaultSize(metrics, resolutionScale, widthConstrainEx);

                    textElement.Bounds = new Rectangle(location, size);

                    elements.Add(textElement);

                    location.Y += size.Height;

                    // After the fourth body field, and only when it is non-empty, an extra
                    // PaddingSmall gap splits the four lines into two pairs.
                    if (index == 1)
                        location.Y += extraBoddyTextHeight;
                }
            }
            return elements;
        }
        #endregion // _TileLargeBlockAndText01

        #region _TileLargeBlockAndText02
        /// <summary>
        /// Covers a large tile with a square background image and stacks text over it: the block,
        /// two headings, then up to four body lines. Every non-image element is given ZOrder 1 at
        /// the end. Gaps of PaddingSmall follow the block, the second heading and the second body
        /// line.
        /// </summary>
        private List<LiveTileContentElementBase> GetElements_TileLargeBlockAndText02(TileLargeBlockAndText02 content)
        {
            ResolutionScale resolutionScale = this.control.ResolutionScale;
            UltraLiveTileViewMetrics metrics = this.control.Metrics;

            List<LiveTileContentElementBase> elements = new List<LiveTileContentElementBase>();

            LiveTileContentTextElement textElement = null;

            Size size = Size.Empty;

            int width = metrics[resolutionScale].TileSizeLarge.Width;
            int height = width / 2;

            Point location = Point.Empty;

            int paddingLarge = this.PaddingLarge;
            int paddingSmall = this.PaddingSmall;

            string text = null;

            // ------------ [Heading] textWidthConstraining

            location = new Point(paddingLarge, paddingLarge);

            // Full inner width, shared by every text element here.
            int textWidthConstrain = width - paddingLarge * 2;

            LiveTileContentImageElement imageElement = new LiveTileContentImageElement(content);
            imageElement.Image = content.Image;
            // The image is square, width by width, from the origin.
            imageElement.Bounds = new Rectangle(0, 0, width, width);

            elements.Add(imageElement);

            // Block
            textElement = new LiveTileContentTextElement(content.TextBlock);
            // Built from the block item as a whole and measured against the inner width.
            size = textElement.GetDefaultSize(metrics, resolutionScale, textWidthConstrain);

            // At the PaddingLarge inset on both axes.
            textElement.Bounds = new Rectangle(location, size);

            elements.Add(textElement);

            // Advances by the element's Size height, then adds PaddingSmall below the block.
            location.Y = location.Y + textElement.Size.Height;
            location.Y += paddingSmall;

            // Heading1
            textElement = new LiveTileContentTextElement(content.TextHeading1);

            size = textElement.GetDefaultSize(metrics, resolutionScale, textWidthConstrain);
            // The first heading sits directly under the block's gap.
            textElement.Bounds = new Rectangle(location, size);

            elements.Add(textElement);

            // No gap between the two headings.
            location.Y = location.Y + textElement.Size.Height;

            // Heading2
            textElement = new LiveTileContentTextElement(content.TextHeading2);

            size = textElement.GetDefaultSize(metrics, resolutionScale, textWidthConstrain);
            textElement.Bounds = new Rectangle(location, size);

            elements.Add(textElement);

            // Advances past the second heading, then adds PaddingSmall before the body lines.
            location.Y = location.Y + textElement.Size.Height;
            location.Y += paddingSmall;
            
            // All four body fields, laid out as one list.
            string[] body = new string[] { content.TextBody1.Text, content.TextBody2.Text, content.TextBody3.Text, content.TextBody4.Text };

            int textCount = body.Length;

            for (int index = 0; index <= textCount - 1; index++)
            {
                text = body[index];
                if (string.IsNullOrEmpty(text) == false)
                {
                    // One line at Normal size per body line.
                    textElement = new LiveTileContentTextElement(text, 1, TileTemplateTextSize.Normal);
                    size = textElement.GetDefaultSize(metrics, resolutionScale, textWidthConstrain);

                    textElement.Bounds = new Rectangle(location, size);

                    elements.Add(textElement);

                    location.Y += size.Height;

                    // An extra PaddingSmall gap after the second body line, only when that line is
                    // non-empty.
                    if (index == 1)
                        location.Y += paddingSmall;
                }
            }

            // Runs after every element exists: text elements get ZOrder 1 while the image element
            // is left as it was, putting text on a different layer from the image.
            foreach (LiveTileContentElementBase element in elements)
            {
                if ((element is LiveTileContentImageElement) == false)
                {
                    element.ZOrder = 1;
                }
            }

            return elements;
        }
        #endregion // _TileLargeBlockAndText02

        #region _TileLargeImage
        /// <summary>
        /// Places one image at the tile origin with the size metrics.GetImageSize gives for its
        /// TemplateImageSize; content.Image must be set, since that size is read from it.
        /// </summary>
        private List<LiveTileContentElementBase> GetElements_TileLargeImage(TileLargeImage content)
        {
            ResolutionScale resolutionScale = this.control.ResolutionScale;
            UltraLiveTileViewMetrics metrics = this.control.Metrics;

            List<LiveTileContentElementBase> elements = new List<LiveTileContentElementBase>();

            LiveTileContentImageElement imageElement = new LiveTileContentImageElement(content);
            imageElement.Image = content.Image;

            // Uses the two-argument GetImageSize overload, whereas the medium and wide image
            // builders pass an extra null argument.
            Size size = metrics.GetImageSize(resolutionScale, content.Image.TemplateImageSize);

            imageElement.Bounds = new Rectangle(Point.Empty, size);

            elements.Add(imageElement);

            return elements;
        }
        #endregion // _TileLargeImage

        #region _TileLargeImageAndText01
        /// <summary>
        /// Large version of the image-and-caption layout: the image fills the tile, clipped in
        /// relation to the logo area, and one caption sits in the logo strip to the right of the
        /// logo image area, with an equal margin on both sides.
        /// </summary>
        private List<LiveTileContentElementBase> GetElements_TileLargeImageAndText01(TileLargeImageAndText01 content)
        {
            ResolutionScale resolutionScale = this.control.ResolutionScale;
            UltraLiveTileViewMetrics metrics = this.control.Metrics;

            List<LiveTileContentElementBase> elements = new List<LiveTileContentElementBase>();

            LiveTileContentImageElement imageElement = null;
            Size tileSize = metrics[resolutionScale].TileSizeLarge;
            Size logoImageSize = metrics[resolutionScale].LogoImageAreaSize;
            int logoAreaHeight = metrics[resolutionScale].LogoAreaHeight;
            Point location = Point.Empty;

            int paddingLarge = this.PaddingLarge;
            int paddingSmall = this.PaddingSmall;
            // Half of PaddingSmall, 3 when PaddingSmall is 6.
            int paddingTiny = paddingSmall / 2; // Vertical padding

            // Image
            imageElement = new LiveTileContentImageElement(content);
            imageElement.Image = content.Image;
            // The image covers the full large tile.
            imageElement.Bounds = new Rectangle(location, tileSize);
            imageElement.ClipToLogoArea = true;

            elements.Add(imageElement);

            // Logo image area width plus PaddingLarge and PaddingSmall: 30 + 18 = 48.
            int textLeft = logoImageSize.Width + paddingLarge + paddingSmall;
            
            // The top is paddingTiny into the logo strip: 310 - 40 + 3 = 273 for a tile 310 high
            // with a strip of 40.
            location = new Point(textLeft, tileSize.Height - logoAreaHeight + paddingTiny);

            // Tile width minus textLeft on both sides: 310 - 96 = 214.
            int textWidthConstraint = tileSize.Width - textLeft * 2;

            LiveTileContentTextElement captionText = new LiveTileContentTextElement(content.TextCaptionWrap);
            Size size = captionText.GetDefaultSize(metrics, resolutionScale, textWidthConstraint);
            
            captionText.Bounds = new Rectangle(location, size);

            elements.Add(captionText);

            return elements;
        }
        #endregion // _TileLargeImageAndText01

        #region _TileLargeImageAndText02
        /// <summary>
        /// Large version of the two-caption layout: a full-tile image clipped in relation to the
        /// logo area and two captions stacked in the logo strip beside the logo image area.
        /// </summary>
        private List<LiveTileContentElementBase> GetElements_TileLargeImageAndText02(TileLargeImageAndText02 content)
        {
            ResolutionScale resolutionScale = this.control.ResolutionScale;
            UltraLiveTileViewMetrics metrics = this.control.Metrics;

            List<LiveTileContentElementBase> elements = new List<LiveTileContentElementBase>();

            LiveTileContentImageElement imageElement = null;
            Size tileSize = metrics[resolutionScale].TileSizeLarge;
            Size logoImageSize = metrics[resolutionScale].LogoImageAreaSize;
            int logoAreaHeight = metrics[resolutionScale].LogoAreaHeight;
            Point location = Point.Empty;

            int paddingLarge = this.PaddingLarge;
            int paddingSmall = this.PaddingSmall;
            int paddingTiny = paddingSmall / 2; // Vertical padding

            // Image
            imageElement = new LiveTileContentImageElement(content);
            imageElement.Image = content.Image;
            imageElement.Bounds = new Rectangle(location, tileSize);
            imageElement.ClipToLogoArea = true;

            elements.Add(imageElement);

            // Left edge shared by both captions.
            int textLeft = logoImageSize.Width + paddingLarge + paddingSmall;
            
            // The first caption starts paddingTiny into the logo strip.
            location = new Point(textLeft, tileSize.Height - logoAreaHeight + paddingTiny);

            LiveTileContentTextElement captionText = null;
            Size captionText1Size = Size.Empty;

            // Symmetric width that leaves textLeft free on each side.
            int textWidthConstraint = tileSize.Width - textLeft * 2;

            captionText = new LiveTileContentTextElement(content.TextCaption1);
            captionText1Size = captionText.GetDefaultSize(metrics, resolutionScale, textWidthConstraint);

            captionText.Bounds = new Rectangle(location, captionText1Size);

            elements.Add(captionText);
            // The second caption starts where the first one's measured height ends.
            location.Y += captionText1Size.Height;

            captionText = new LiveTileContentTextElement(content.TextCaption2);            

            // Measured against the same width as the first caption.
            Size captionText2Size = captionText.GetDefaultSize(metrics, resolutionScale, textWidthConstraint);
            
            captionText.Bounds = new Rectangle(location, captionText2Size);


            elements.Add(captionText);

            return elements;
        }
        #endregion // _TileLargeImageAndText02

        #region _TileLargeImageAndTextOverlay01
        /// <summary>
        /// Covers the large tile with an image, without clipping to the logo area, and places a
        /// wrapped heading whose bottom sits just above the logo strip. The heading's position
        /// depends on its measured height, so it is measured before it is placed.
        /// </summary>
        private List<LiveTileContentElementBase> GetElements_TileLargeImageAndTextOverlay01(TileLargeImageAndTextOverlay01 content)
        {
            ResolutionScale resolutionScale = this.control.ResolutionScale;
            UltraLiveTileViewMetrics metrics = this.control.Metrics;

            List<LiveTileContentElementBase> elements = new List<LiveTileContentElementBase>();

            LiveTileContentImageElement imageElement = null;
            Size tileSize = metrics[resolutionScale].TileSizeLarge;
            int logoAreaHeight = metrics[resolutionScale].LogoAreaHeight;
            Point location = Point.Empty;

            int paddingLarge = this.PaddingLarge;
            int paddingSmall = this.PaddingSmall;
            int paddingTiny = paddingSmall / 2; // Vertical padding

            // Image
            imageElement = new LiveTileContentImageElement(content);
            imageElement.Image = content.Image;
            // The image covers the full tile; ClipToLogoArea is not set here.
            imageElement.Bounds = new Rectangle(location, tileSize);

            elements.Add(imageElement);

            // 
            // The Text
            // 

            int textWidthConstraint = tileSize.Width - paddingLarge * 2;

            // Created at Point.Empty with the helper's measured bounds; those bounds are replaced
            // further down once the height is known.
            LiveTileContentTextElement textElement = TileTemplateLayoutManager.CreateMultilineTextElement(
                resolutionScale,
                metrics,
                textWidthConstraint,
                content.TextHeading.Text, TileTemplateTextSize.Heading,
                content.TextHeading.MaxLines, location
                );

            // Measured again with GetDefaultSize and the same width, and this size decides the
            // final bounds.
            Size size = textElement.GetDefaultSize(metrics, resolutionScale, textWidthConstraint);
            // Places the heading bottom-up: the tile height minus the logo strip, paddingTiny and
            // the heading's height. With 310, 40, 3 and a height of 60 the top is 207.
            location = new Point(paddingLarge, tileSize.Height - logoAreaHeight - paddingTiny - size.Height);
            textElement.Bounds = new Rectangle(location, size);


            elements.Add(textElement);

            return elements;
        }
        #endregion // _TileLargeImageAndTextOverlay01

        #region _TileLargeImageAndTextOverlay02
        /// <summary>
        /// Covers the large tile with an image and places two wrapped text elements over it: a
        /// heading at the top and the first caption anchored just above the logo strip. Both use
        /// their items' size and line limit.
        /// </summary>
        private List<LiveTileContentElementBase> GetElements_TileLargeImageAndTextOverlay02(TileLargeImageAndTextOverlay02 content)
        {
            ResolutionScale resolutionScale = this.control.ResolutionScale;
            UltraLiveTileViewMetrics metrics = this.control.Metrics;
            
            List<LiveTileContentElementBase> elements = new List<LiveTileContentElementBase>();

            LiveTileContentImageElement imageElement = null;
            Size tileSize = metrics[resolutionScale].TileSizeLarge;
            int logoAreaHeight = metrics[resolutionScale].LogoAreaHeight;
            Point location = Point.Empty;

            int paddingLarge = this.PaddingLarge;
            int paddingSmall = this.PaddingSmall;
            int paddingTiny = paddingSmall / 2; // Vertical padding

            // Image
            imageElement = new LiveTileContentImageElement(content);
            imageElement.Image = content.Image;
            imageElement.Bounds = new Rectangle(location, tileSize);

            elements.Add(imageElement);

            // 
            // The Text

            int textWidthConstraint = tileSize.Width - paddingLarge * 2;

            // Heading top offset for this scale.
            int topOffset = metrics.Internal.FontServer.GetTopOffset(resolutionScale, TileTemplateTextSize.Heading);
            // The heading is raised above PaddingLarge by that offset.
            int textTopLocationY = paddingLarge - topOffset;
            location = new Point(paddingLarge, textTopLocationY);

            // Unlike the Overlay01 heading, the size comes from the item's TextSize.
            LiveTileContentTextElement textElement = TileTemplateLayoutManager.CreateMultilineTextElement(
                resolutionScale,
                metrics,
                textWidthConstraint,
                content.TextHeading.Text, content.TextHeading.TextSize,
                content.TextHeading.MaxLines, location
                );

            elements.Add(textElement);

            // Created at the heading's location, then moved to the bottom once its height is
            // known.
            textElement = TileTemplateLayoutManager.CreateMultilineTextElement(
                resolutionScale,
                metrics,
                textWidthConstraint,
                content.TextCaption1.Text, content.TextCaption1.TextSize,
                content.TextCaption1.MaxLines, location
                );

            // Measured again; this height decides how far above the logo strip the caption starts.
            Size size = textElement.GetDefaultSize(metrics, resolutionScale, textWidthConstraint);
            // Bottom-anchored: the tile height minus the logo strip, paddingTiny and the caption's
            // height.
            location = new Point(paddingLarge, tileSize.Height - logoAreaHeight - paddingTiny - size.Height);
            textElement.Bounds = new Rectangle(location, size);


            elements.Add(textElement);

            return elements;
        }
        #endregion // _TileLargeImageAndTextOverlay02

        #region _TileLargeImageAndTextOverlay03
        /// <summary>
        /// Covers the large tile with an image, puts a wrapped heading at the top and stacks three
        /// text fields upward from just above the logo strip. Each field keeps its own line limit
        /// and text size.
        /// </summary>
        private List<LiveTileContentElementBase> GetElements_TileLargeImageAndTextOverlay03(TileLargeImageAndTextOverlay03 content)
        {
            ResolutionScale resolutionScale = this.control.ResolutionScale;
            UltraLiveTileViewMetrics metrics = this.control.Metrics;
            
            List<LiveTileContentElementBase> elements = new List<LiveTileContentElementBase>();

            LiveTileContentImageElement imageElement = null;
            Size tileSize = metrics[resolutionScale].TileSizeLarge;
            int logoAreaHeight = metrics[resolutionScale].LogoAreaHeight;
            Point location = Point.Empty;

            int paddingLarge = this.PaddingLarge;
            int paddingSmall = this.PaddingSmall;
            int paddingTiny = paddingSmall / 2; // Vertical padding

            // Image
            imageElement = new LiveTileContentImageElement(content);
            imageElement.Image = content.Image;
            imageElement.Bounds = new Rectangle(location, tileSize);

            elements.Add(imageElement);

            // 
            // The Text
            // 

            int textWidthConstraint = tileSize.Width - paddingLarge * 2;

            // Heading top offset for this scale.
            int topOffset = metrics.Internal.FontServer.GetTopOffset(resolutionScale, TileTemplateTextSize.Heading);
            int textTopLocationY = paddingLarge - topOffset;
            location = new Point(paddingLarge, textTopLocationY);

            // Size and line limit come from the heading item.
            LiveTileContentTextElement textElement = TileTemplateLayoutManager.CreateMultilineTextElement(
                resolutionScale,
                metrics,
                textWidthConstraint,
                content.TextHeading.Text, content.TextHeading.TextSize,
                content.TextHeading.MaxLines, location
                );

            elements.Add(textElement);

            // Body Text

            LiveTileTemplateText textItem = content.GetTextField(3);

            // Field 3 is built with that item's Text, MaxLines and TextSize.
            textElement = new LiveTileContentTextElement(textItem.Text, textItem.MaxLines, textItem.TextSize);

            // Its measured height positions it against the logo strip.
            Size size = textElement.GetDefaultSize(metrics, resolutionScale, textWidthConstraint);

            // With a tile height of 310, a strip of 40, paddingTiny 3 and a height of 20, field 3
            // starts at 247.
            location = new Point(paddingLarge, tileSize.Height - logoAreaHeight - paddingTiny - size.Height);
            textElement.Bounds = new Rectangle(location, size);

            elements.Add(textElement);

            // The overlay text is built bottom-up. Field 3 sits just above the logo area, then
            // fields 2 and 1 are each stacked directly above the element below them. The step
            // uses the height of the element being placed.
            for (int index = 2; index > 0; index--)
            {
                // Continuing that example, heights of 20 and 30 for fields 2 and 1 put field 2 at
                // 227 and field 1 at 197.
                textItem = content.GetTextField(index);

                textElement = new LiveTileContentTextElement(textItem.Text, textItem.MaxLines, textItem.TextSize);

                size = textElement.GetDefaultSize(metrics, resolutionScale, textWidthConstraint);
                // Moving up by the new element's own height puts its bottom exactly at the top of
                // the element below it.
                location.Y -= size.Height;
                textElement.Bounds = new Rectangle(location, size);
            
                elements.Add(textElement);
            }

            return elements;
        }
        #endregion // _TileLargeImageAndTextOverlay03

        #region _TileLargeImageCollectionAndText01
        /// <summary>
        /// Covers the large tile with a main image clipped in relation to the logo area, lays four
        /// small images in a row along the top edge on a different ZOrder, and places one caption
        /// in the logo strip beside the logo image area.
        /// </summary>
        private List<LiveTileContentElementBase> GetElements_TileLargeImageCollectionAndText01(TileLargeImageCollectionAndText01 content)
        {
            ResolutionScale resolutionScale = this.control.ResolutionScale;
            UltraLiveTileViewMetrics metrics = this.control.Metrics;
            List<LiveTileContentElementBase> elements = new List<LiveTileContentElementBase>();

            LiveTileContentImageElement imageElement = new LiveTileContentImageElement(content);
            imageElement.Image = content.ImageMain;
            imageElement.ClipToLogoArea = true;
            // The main image gets ZOrder 0 and the small images ZOrder 1, so the two sets are on
            // separate layers.
            imageElement.ZOrder = 0;

            // One size shared by all four small images.
            Size imageSmallSize = metrics.GetImageSize(resolutionScale, TileImageSize.LargeImageCollection);

            Point location = Point.Empty;
            // The main image is sized from its own TemplateImageSize.
            Size size = metrics.GetImageSize(resolutionScale, content.ImageMain.TemplateImageSize);

            imageElement.Bounds = new Rectangle(location, size);


            elements.Add(imageElement);

            // Small images
            imageElement = new LiveTileContentImageElement(content);
            imageElement.Image = content.ImageSmallCol1Row1;
            // The first small image starts at the same origin as the main image, since location is
            // still Point.Empty, so they overlap.
            imageElement.Bounds = new Rectangle(location, imageSmallSize);
            imageElement.BorderSides = Border3DSide.Right | Border3DSide.Bottom;
            imageElement.ZOrder = 1;
            elements.Add(imageElement);

            // Each small image starts at the previous one's Right: with a width of 77 they begin
            // at 0, 77, 154 and 231.
            location = new Point(imageElement.Bounds.Right, 0);
            imageElement = new LiveTileContentImageElement(content);
            imageElement.Image = content.ImageSmallCol2Row1;
            imageElement.Bounds = new Rectangle(location, imageSmallSize);
            imageElement.BorderSides = Border3DSide.Right | Border3DSide.Bottom;
            imageElement.ZOrder = 1;
            elements.Add(imageElement);

            location = new Point(imageElement.Bounds.Right, 0);
            imageElement = new LiveTileContentImageElement(content);
            imageElement.Image = content.ImageSmallCol3Row1;
            imageElement.Bounds = new Rectangle(location, imageSmallSize);
            imageElement.BorderSides = Border3DSide.Right | Border3DSide.Bottom;
            imageElement.ZOrder = 1;
            elements.Add(imageElement);

            location = new Point(imageElement.Bounds.Right, 0);
            imageElement = new LiveTileContentImageElement(content);
            imageElement.Image = content.ImageSmallCol4Row1;
            imageElement.Bounds = new Rectangle(location, imageSmallSize);
            // The last image has only a bottom border; right borders are drawn only between
            // neighbours.
            imageElement.BorderSides = Border3DSide.Bottom;
            imageElement.ZOrder = 1;
            elements.Add(imageElement);

            int paddingLarge = this.PaddingLarge;
            int paddingSmall = this.PaddingSmall;
            int paddingTiny = paddingSmall / 2;

            // Logo metrics for the caption's placement.
            Size logoImageSize = metrics[resolutionScale].LogoImageAreaSize;
            int logoAreaHeight = metrics[resolutionScale].LogoAreaHeight;
            Size tileSize = metrics[resolutionScale].TileSizeLarge;

            // The caption starts after the logo image area plus PaddingLarge and PaddingSmall.
            int textLeft = logoImageSize.Width + paddingLarge + paddingSmall;
            
            // The caption's top is paddingTiny into the logo strip.
            location = new Point(textLeft, tileSize.Height - logoAreaHeight + paddingTiny);

            // Tile width minus textLeft on both sides.
            int textWidthConstraint = tileSize.Width - textLeft * 2;

            LiveTileContentTextElement captionText =
                new LiveTileContentTextElement(content.TextCaptionWrap);

            size = captionText.GetDefaultSize(metrics, resolutionScale, textWidthConstraint);

            captionText.Bounds = new Rectangle(location, size);
            
            elements.Add(captionText);

            return elements;
        }
        #endregion // _TileLargeImageCollectionAndText01

        #region _TileLargeImageCollectionAndText02
        /// <summary>
        /// Same image arrangement as TileLargeImageCollectionAndText01, with two stacked captions
        /// in the logo strip instead of one.
        /// </summary>
        private List<LiveTileContentElementBase> GetElements_TileLargeImageCollectionAndText02(TileLargeImageCollectionAndText02 content)
        {
            ResolutionScale resolutionScale = this.control.ResolutionScale;
            UltraLiveTileViewMetrics metrics = this.control.Metrics;
            List<LiveTileContentElementBase> elements = new List<LiveTileContentElementBase>();

            LiveTileContentImageElement imageElement = new LiveTileContentImageElement(content);
            imageElement.Image = content.ImageMain;
            imageElement.ClipToLogoArea = true;
            // The main image is on ZOrder 0; the small images below are on ZOrder 1.
            imageElement.ZOrder = 0;

            Size imageSmallSize = metrics.GetImageSize(resolutionScale, TileImageSize.LargeImageCollection);

            Point location = Point.Empty;
            Size size = metrics.GetImageSize(resolutionScale, content.ImageMain.TemplateImageSize);

            imageElement.Bounds = new Rectangle(location, size);


            elements.Add(imageElement);

            // Small images
            imageElement = new LiveTileContentImageElement(content);
            imageElement.Image = content.ImageSmallCol1Row1;
            // The first small image shares the origin with the main image and overlaps it.
            imageElement.Bounds = new Rectangle(location, imageSmallSize);
            imageElement.BorderSides = Border3DSide.Right | Border3DSide.Bottom;
            imageElement.ZOrder = 1;
            elements.Add(imageElement);

            // The next small image starts at the previous one's right edge, at the top of the
            // tile.
            location = new Point(imageElement.Bounds.Right, 0);
            imageElement = new LiveTileContentImageElement(content);
            imageElement.Image = content.ImageSmallCol2Row1;
            imageElement.Bounds = new Rectangle(location, imageSmallSize);
            imageElement.BorderSides = Border3DSide.Right | Border3DSide.Bottom;
            imageElement.ZOrder = 1;
            elements.Add(imageElement);

            location = new Point(imageElement.Bounds.Right, 0);
            imageElement = new LiveTileContentImageElement(content);
            imageElement.Image = content.ImageSmallCol3Row1;
            imageElement.Bounds = new Rectangle(location, imageSmallSize);
            imageElement.BorderSides = Border3DSide.Right | Border3DSide.Bottom;
            imageElement.ZOrder = 1;
            elements.Add(imageElement);

            location = new Point(imageElement.Bounds.Right, 0);
            imageElement = new LiveTileContentImageElement(content);
            imageElement.Image = content.ImageSmallCol4Row1;
            imageElement.Bounds = new Rectangle(location, imageSmallSize);
            // Bottom border only on the last image of the row.
            imageElement.BorderSides = Border3DSide.Bottom;
            imageElement.ZOrder = 1;
            elements.Add(imageElement);

            int paddingLarge = this.PaddingLarge;
            int paddingSmall = this.PaddingSmall;
            int paddingTiny = paddingSmall / 2; // Vertical padding

            Size tileSize = metrics[resolutionScale].TileSizeLarge;
            Size logoImageSize = metrics[resolutionScale].LogoImageAreaSize;
            int logoAreaHeight = metrics[resolutionScale].LogoAreaHeight;

            // Left edge shared by both captions.
            int textLeft = logoImageSize.Width + paddingLarge + paddingSmall;
            
            location = new Point(textLeft, tileSize.Height - logoAreaHeight + paddingTiny);

            LiveTileContentTextElement captionText = null;
            Size captionText1Size = Size.Empty;

            // Symmetric width that leaves textLeft free on each side.
            int textWidthConstraint = tileSize.Width - textLeft * 2;

            captionText = new LiveTileContentTextElement(content.TextCaption1);

            captionText1Size = captionText.GetDefaultSize(metrics, resolutionScale, textWidthConstraint);

            captionText.Bounds = new Rectangle(location, captionText1Size);

            elements.Add(captionText);
            // Advances by the first caption's bounds height, which equals its measured height.
            location.Y += captionText.Bounds.Height;


            captionText = new LiveTileContentTextElement(content.TextCaption2);
            
            Size captionText2Size = captionText.GetDefaultSize(metrics, resolutionScale, textWidthConstraint);

            captionText.Bounds = new Rectangle(location, captionText2Size);
            
            elements.Add(captionText);

            return elements;
        }
        #endregion // _TileLargeImageCollectionAndText02

        #region _TileLargeImageCollection
        /// <summary>
        /// Places the main image from its own TemplateImageSize and four small images in a row
        /// along the top edge, with no text and no logo-area clipping on the main image.
        /// </summary>
        private List<LiveTileContentElementBase> GetElements_TileLargeImageCollection(TileLargeImageCollection content)
        {
            ResolutionScale resolutionScale = this.control.ResolutionScale;
            UltraLiveTileViewMetrics metrics = this.control.Metrics;
            List<LiveTileContentElementBase> elements = new List<LiveTileContentElementBase>();

            LiveTileContentImageElement imageElement = new LiveTileContentImageElement(content);
            imageElement.Image = content.ImageMain;
            // ZOrder 0 for the main image and 1 for the four small ones.
            imageElement.ZOrder = 0;

            Size imageSmallSize = metrics.GetImageSize(resolutionScale, TileImageSize.LargeImageCollection);

            Point location = Point.Empty;
            Size size = metrics.GetImageSize(resolutionScale, content.ImageMain.TemplateImageSize);

            imageElement.Bounds = new Rectangle(location, size);

            elements.Add(imageElement);

            // Small images
            imageElement = new LiveTileContentImageElement(content);
            imageElement.Image = content.ImageSmallCol1Row1;
            // The first small image overlaps the main image at the origin.
            imageElement.Bounds = new Rectangle(location, imageSmallSize);
            imageElement.BorderSides = Border3DSide.Right | Border3DSide.Bottom;
            imageElement.ZOrder = 1;
            elements.Add(imageElement);

            // Each small image starts at the previous one's right edge.
            location = new Point(imageElement.Bounds.Right, 0);
            imageElement = new LiveTileContentImageElement(content);
            imageElement.Image = content.ImageSmallCol2Row1;
            imageElement.Bounds = new Rectangle(location, imageSmallSize);
            imageElement.BorderSides = Border3DSide.Right | Border3DSide.Bottom;
            imageElement.ZOrder = 1;
            elements.Add(imageElement);

            location = new Point(imageElement.Bounds.Right, 0);
            imageElement = new LiveTileContentImageElement(content);
            imageElement.Image = content.ImageSmallCol3Row1;
            imageElement.Bounds = new Rectangle(location, imageSmallSize);
            imageElement.BorderSides = Border3DSide.Right | Border3DSide.Bottom;
            imageElement.ZOrder = 1;
            elements.Add(imageElement);

            location = new Point(imageElement.Bounds.Right, 0);
            imageElement = new LiveTileContentImageElement(content);
            imageElement.Image = content.ImageSmallCol4Row1;
            imageElement.Bounds = new Rectangle(location, imageSmallSize);
            // The last image draws only its bottom border.
            imageElement.BorderSides = Border3DSide.Bottom;
            imageElement.ZOrder = 1;
            elements.Add(imageElement);

            return elements;
        }
        #endregion // _TileLargeImageCollection

        #region _TileLargeSmallImagesAndTextList01
        /// <summary>
        /// Lays out three evenly spaced rows on a large tile. Each row holds a small image on the
        /// left and, to its right, a heading and up to two single-line summaries. The rows divide
        /// the height between the first row's top and the logo strip; the large tile's width stands
        /// in for that height.
        /// </summary>
        private List<LiveTileContentElementBase> GetElements_TileLargeSmallImagesAndTextList01(TileLargeSmallImagesAndTextList01 content)
        {
            ResolutionScale resolutionScale = this.control.ResolutionScale;
            UltraLiveTileViewMetrics metrics = this.control.Metrics;

            List<LiveTileContentElementBase> elements = new List<LiveTileContentElementBase>();

            Size size = Size.Empty;

            int width = metrics[resolutionScale].TileSizeLarge.Width;

            Point location = Point.Empty;

            int paddingLarge = this.PaddingLarge;
            int paddingSmall = this.PaddingSmall;

            string text = null;

            // ------------ [Heading] textWidthConstraining

            location = new Point(paddingLarge, paddingLarge);

            // Heading top offset, which raises the heading rows above PaddingLarge.
            int topOffset = metrics.Internal.FontServer.GetTopOffset(resolutionScale, TileTemplateTextSize.Heading);
    
            // The first heading row's top: PaddingLarge minus the offset, 12 - 4 = 8.
            int row1TopLocationY = paddingLarge - topOffset;
            int logoHeight = metrics[resolutionScale].LogoAreaHeight;
            // Three equal slots between the first row and the logo strip: (310 - (8 + 40)) / 3 =
            // 87, dropping the remainder, so heading rows start at 8, 95 and 182.
            int spacingY = (width - (row1TopLocationY + logoHeight)) / 3;

            int[] headingRowTopLocationY = new int[]{
                row1TopLocationY,
                row1TopLocationY + spacingY,
                row1TopLocationY + spacingY * 2
            };

            // Image rows add the offset back, so images start at 12, 99 and 186, with the first
            // one at PaddingLarge.
            int[] textRowTopLocationY = new int[]{
                headingRowTopLocationY[0] + topOffset,
                headingRowTopLocationY[1] + topOffset,
                headingRowTopLocationY[2] + topOffset
            };

            // index takes 0, 3 and 6: index / 3 gives the row and image slot 0 to 2, and index + 1
            // and index + 2 give summary fields 1-2, 4-5 and 7-8.
            for(int index = 0; index <= 6; index += 3)
            {
                // Small Image && Middle Text
                location.X = paddingLarge;
                location.Y = textRowTopLocationY[index / 3];

                LiveTileContentImageElement imageElement = new LiveTileContentImageElement(content);
                imageElement.Image = content.GetImageField(index / 3);
                // Sized by the element's own Size after its Image is assigned, not by a metric.
                imageElement.Bounds = new Rectangle(location, imageElement.Size);
                elements.Add(imageElement);

                // The Text
                location.Y = headingRowTopLocationY[index / 3];
                // Text starts PaddingSmall right of the image.
                location.X= imageElement.Bounds.Right + paddingSmall;

                // The text column runs to PaddingLarge from the right edge.
                int rightColumnWidth = width - (location.X + paddingLarge);

                LiveTileTemplateText text01;
                // Index 0 picks TextHeading1 and 3 picks TextHeading2; 6 reaches the default
                // branch and picks TextHeading3.
                switch(index) {
                    case 0:
                        text01 = content.TextHeading1;
                        break;
                    case 3:
                        text01 = content.TextHeading2;
                        break;
                    default:
                        text01 = content.TextHeading3;
                        break;
                }

                // Size is forced to Heading; only the item's Text and MaxLines are used.
                LiveTileContentTextElement headingText = TileTemplateLayoutManager.CreateMultilineTextElement(
                    resolutionScale,
                    metrics,
                    rightColumnWidth,
                    text01.Text,
                    TileTemplateTextSize.Heading,
                    text01.MaxLines,
                    location
                    );

                // Summaries start at the heading's bottom edge.
                location.Y = headingText.Bounds.Bottom;
                
                elements.Add(headingText);

                // Body Text
                // 
                LiveTileTemplateText summary01 = content.GetTextField(index + 1);
                // These two summary fields belong to this row.
                LiveTileTemplateText summary02 = content.GetTextField(index + 2);

                LiveTileContentTextElement summaryText = null;
                string[] body = new string[]{
                    summary01.Text,
                    summary02.Text,
                };
      
                int textCount = body.Length;
                // Each non-empty summary is one line at Normal size; empty ones leave no gap.
                for (int textIndex = 0; textIndex <= textCount - 1; textIndex++)
                {
                    text = body[textIndex];
                    if (string.IsNullOrEmpty(text) == false)
                    {
                        summaryText = new LiveTileContentTextElement(text, 1, TileTemplateTextSize.Normal);

                        size = summaryText.GetDefaultSize(metrics, resolutionScale, rightColumnWidth);
                        summaryText.Bounds = new Rectangle(location, size);

                        elements.Add(summaryText);

                        location.Y += size.Height;
                    }
                }                
            }

            return elements;
        }
        #endregion // _TileLargeSmallImagesAndTextList01

        #region _TileLargeSmallImagesAndTextList02
        /// <summary>
        /// Lays out three evenly spaced rows on a large tile, each with a small image on the left
        /// and up to three lines of Normal text to its right. Rows share the spacing formula of
        /// TileLargeSmallImagesAndTextList01; both image and text start at the heading row's top.
        /// </summary>
        private List<LiveTileContentElementBase> GetElements_TileLargeSmallImagesAndTextList02(TileLargeSmallImagesAndTextList02 content)
        {
            ResolutionScale resolutionScale = this.control.ResolutionScale;
            UltraLiveTileViewMetrics metrics = this.control.Metrics;

            List<LiveTileContentElementBase> elements = new List<LiveTileContentElementBase>();

            Size size = Size.Empty;

            int width = metrics[resolutionScale].TileSizeLarge.Width;

            Point location = Point.Empty;

            int paddingLarge = this.PaddingLarge;
            int paddingSmall = this.PaddingSmall;

            // ------------ [Heading] textWidthConstraining

            location = new Point(paddingLarge, paddingLarge);

            // Replaced in each row by the width to the right of the image.
            int textWidthConstrain = width - paddingLarge * 2;

            int topOffset = metrics.Internal.FontServer.GetTopOffset(resolutionScale, TileTemplateTextSize.Heading);
            int textTopLocationY = paddingLarge - topOffset;
            location = new Point(paddingLarge, textTopLocationY);

            int row1TopLocationY = paddingLarge - topOffset;
            int logoHeight = metrics[resolutionScale].LogoAreaHeight;
            // Three equal slots between the first row and the logo strip; with the usual example
            // numbers, rows start at 8, 95 and 182.
            int spacingY = (width - (row1TopLocationY + logoHeight)) / 3;
            int[] headingRowTopLocationY = new int[]{
                row1TopLocationY,
                row1TopLocationY + spacingY,
                row1TopLocationY + spacingY * 2
            };

            // Row index 0 to 2 picks both the image slot and the text field.
            for (int index = 0; index <= 2; index++)
            {
                // The image's top is the row top itself, with no offset added back.
                location.Y = headingRowTopLocationY[index];

                // Small Image
                //

                location.X = paddingLarge;
                LiveTileContentImageElement imageElement = new LiveTileContentImageElement(content);
                imageElement.Image = content.GetImageField(index);
                // Sized by the element's own Size after the image is set.
                imageElement.Bounds = new Rectangle(location, imageElement.Size);
                elements.Add(imageElement);

                // Text starts PaddingSmall right of the image.
                location.X = imageElement.Bounds.Right + paddingSmall;
                // The text runs to PaddingLarge from the right edge.
                textWidthConstrain = width - (location.X + paddingLarge);

                // Body text (Right column) , Keep to max of 3 lines
                LiveTileTemplateText textItem = content.GetTextField(index);
                // Fixed at three lines of Normal size, ignoring the item's MaxLines and TextSize.
                LiveTileContentTextElement textElement2 = new LiveTileContentTextElement(textItem.Text, 3, TileTemplateTextSize.Normal);

                size = textElement2.GetDefaultSize(metrics, resolutionScale, textWidthConstrain);
                textElement2.Bounds = new Rectangle(location, size);
                
                elements.Add(textElement2);                
                location.Y += spacingY;
            }

            return elements;
        }
        #endregion // _TileLargeSmallImagesAndTextList02

        #region _TileLargeImageCollectionAndText03
        /// <summary>
        /// Lays out three evenly spaced rows, each with an image on the left, a heading to its
        /// right and one body text below that heading. The heading comes from text field index and
        /// the body from index + 1, so the rows read fields 0-1, 2-3 and 4-5.
        /// </summary>
        private List<LiveTileContentElementBase> GetElements_TileLargeImageCollectionAndText03(TileLargeSmallImagesAndTextList03 content)
        {
            ResolutionScale resolutionScale = this.control.ResolutionScale;
            UltraLiveTileViewMetrics metrics = this.control.Metrics;

            List<LiveTileContentElementBase> elements = new List<LiveTileContentElementBase>();

            Size size = Size.Empty;

            int width = metrics[resolutionScale].TileSizeLarge.Width;

            Point location = Point.Empty;

            int paddingLarge = this.PaddingLarge;
            int paddingSmall = this.PaddingSmall;

            string text = null;

            // ------------ [Heading] textWidthConstraining

            location = new Point(paddingLarge, paddingLarge);

            int textWidthConstrain = width - paddingLarge * 2;

            int topOffset = metrics.Internal.FontServer.GetTopOffset(resolutionScale, TileTemplateTextSize.Heading);
            int textTopLocationY = paddingLarge - topOffset;
            location = new Point(paddingLarge, textTopLocationY);

            int row1TopLocationY = paddingLarge - topOffset;
            int logoHeight = metrics[resolutionScale].LogoAreaHeight;
            // Three equal slots between the first row and the logo strip, as in the other list
            // layouts.
            int spacingY = (width - (row1TopLocationY + logoHeight)) / 3;
            int[] headingRowTopLocationY = new int[]{
                row1TopLocationY,
                row1TopLocationY + spacingY,
                row1TopLocationY + spacingY * 2
            };

            // index takes 0, 2 and 4; index / 2 gives the row and image slot.
            for (int index = 0; index <= 4; index += 2)
            {
                // Row top from the precomputed array.
                location.Y = headingRowTopLocationY[index / 2];

                // Image
                //

                location.X = paddingLarge;
                LiveTileContentImageElement imageElement = new LiveTileContentImageElement(content);
                imageElement.Image = content.GetImageField(index / 2);
                // Sized by the element's own Size once the image is set.
                imageElement.Bounds = new Rectangle(location, imageElement.Size);
                elements.Add(imageElement);

                // The Text
                //
                location.X = imageElement.Bounds.Right + paddingSmall;

                // Text width to PaddingLarge from the right edge.
                textWidthConstrain = width - (location.X + paddingLarge);
                // Every row renders the text field at index as its heading.
                LiveTileContentTextElement headingText = TileTemplateLayoutManager.CreateMultilineTextElement(
                    resolutionScale,
                    metrics,
                    textWidthConstrain,
                    content.GetTextField(index).Text,
                    TileTemplateTextSize.Heading,
                    content.GetTextField(index).MaxLines,
                    location
                    );

                // The body starts at the heading's bottom edge.
                location.Y = headingText.Bounds.Bottom;
                
                elements.Add(headingText);

                // Text (Right Column)
                // 
                LiveTileTemplateText textItem = content.GetTextField(index + 1);
                LiveTileContentTextElement bodyText = null;
                text = textItem.Text;
                // A null or empty body is skipped; the heading stays.
                if (string.IsNullOrEmpty(text) == false)
                {
                    // Uses the item's MaxLines but forces Normal size.
                    bodyText = new LiveTileContentTextElement(text, textItem.MaxLines, TileTemplateTextSize.Normal);

                    size = bodyText.GetDefaultSize(metrics, resolutionScale, textWidthConstrain);
                    bodyText.Bounds = new Rectangle(location, size);

                    elements.Add(bodyText);

                    location.Y += size.Height;
                }
            }
            return elements;
        }
        #endregion // _TileLargeImageCollectionAndText03

        #region _TileLargeImageCollectionAndText04
        /// <summary>
        /// Mirrors TileLargeSmallImagesAndTextList03: each of the three rows has its image
        /// right-aligned and its heading and body on the left. Fields pair the same way, 0-1, 2-3
        /// and 4-5.
        /// </summary>
        private List<LiveTileContentElementBase> GetElements_TileLargeImageCollectionAndText04(TileLargeSmallImagesAndTextList04 content)
        {
            ResolutionScale resolutionScale = this.control.ResolutionScale;
            UltraLiveTileViewMetrics metrics = this.control.Metrics;

            List<LiveTileContentElementBase> elements = new List<LiveTileContentElementBase>();

            Size size = Size.Empty;

            int width = metrics[resolutionScale].TileSizeLarge.Width;

            Point location = Point.Empty;

            int paddingLarge = this.PaddingLarge;
            int paddingSmall = this.PaddingSmall;

            string text = null;

            // ------------ [Heading] textWidthConstraining

            location = new Point(paddingLarge, paddingLarge);

            int textWidthConstrain = width - paddingLarge * 2;

            int topOffset = metrics.Internal.FontServer.GetTopOffset(resolutionScale, TileTemplateTextSize.Heading);
            int textTopLocationY = paddingLarge - topOffset;
            location = new Point(paddingLarge, textTopLocationY);

            int row1TopLocationY = paddingLarge - topOffset;
            int logoHeight = metrics[resolutionScale].LogoAreaHeight;
            // Same three-slot spacing as the other list layouts.
            int spacingY = (width - (row1TopLocationY + logoHeight)) / 3;
            int[] headingRowTopLocationY = new int[]{
                row1TopLocationY,
                row1TopLocationY + spacingY,
                row1TopLocationY + spacingY * 2
            };

            for (int index = 0; index <= 4; index += 2)
            {
                location.Y = headingRowTopLocationY[index / 2];
                // Starting point for right alignment: PaddingLarge from the right edge.
                location.X = width - paddingLarge;

                // Image
                //
                LiveTileContentImageElement imageElement = new LiveTileContentImageElement(content);
                imageElement.Image = content.GetImageField(index / 2);
                
                // Right Align
                location.X = location.X - imageElement.Size.Width;
                imageElement.Bounds = new Rectangle(location, imageElement.Size);

                elements.Add(imageElement);

                // The Text
                //
                textWidthConstrain = width - ((width - location.X) + paddingLarge + paddingSmall);

                // Text is back at the left inset for both heading and body.
                location.X = paddingLarge;

                // Size is forced to Heading; line limit from the row's heading field.
                LiveTileContentTextElement headingText = TileTemplateLayoutManager.CreateMultilineTextElement(
                    resolutionScale,
                    metrics,
                    textWidthConstrain,
                    content.GetTextField(index).Text,
                    TileTemplateTextSize.Heading,
                    content.GetTextField(index).MaxLines,
                    location
                    );

                // The body starts at the heading's bottom.
                location.Y = headingText.Bounds.Bottom;
                elements.Add(headingText);

                // Text (Left Column)
                // 
                LiveTileTemplateText textItem = content.GetTextField(index + 1);

                LiveTileContentTextElement bodyText = null;
                text = textItem.Text;
                // A null or empty body is skipped.
                if (string.IsNullOrEmpty(text) == false)
                {
                    // Uses the item's MaxLines at Normal size.
                    bodyText = new LiveTileContentTextElement(text, textItem.MaxLines, TileTemplateTextSize.Normal);

                    size = bodyText.GetDefaultSize(metrics, resolutionScale, textWidthConstrain);
                    bodyText.Bounds = new Rectangle(location, size);

                    elements.Add(bodyText);
                    location.Y += size.Height;
                }
            }

            return elements;
        }
        #endregion // _TileLargeImageCollectionAndText04

        #region _TileLargeText01
        /// <summary>
        /// Places a heading across a large tile, then up to nine single-line body rows below it,
        /// each advanced by its measured height. Empty fields are skipped without a gap.
        /// </summary>
        private List<LiveTileContentElementBase> GetElements_TileLargeText01(TileLargeText01 content)
        {
            ResolutionScale resolutionScale = this.control.ResolutionScale;
            UltraLiveTileViewMetrics metrics = this.control.Metrics;

            List<LiveTileContentElementBase> elements = new List<LiveTileContentElementBase>();

            Size size = Size.Empty;

            int width = metrics[resolutionScale].TileSizeLarge.Width;

            Point location = Point.Empty;

            int paddingLarge = this.PaddingLarge;
            string text = null;

            // ------------ [Heading] textWidthConstraining

            location = new Point(paddingLarge, paddingLarge);

            // Full inner width for the heading and every row.
            int textWidthConstrain = width - paddingLarge * 2;

            // Heading top offset for this scale.
            int topOffset = metrics.Internal.FontServer.GetTopOffset(resolutionScale, TileTemplateTextSize.Heading);
            int textTopLocationY = paddingLarge - topOffset;
            location = new Point(paddingLarge, textTopLocationY);

            // Size is forced to Heading; text and line limit come from the heading item.
            LiveTileContentTextElement headingText = TileTemplateLayoutManager.CreateMultilineTextElement(
                resolutionScale,
                metrics,
                textWidthConstrain,
                content.TextHeading.Text,
                TileTemplateTextSize.Heading,
                content.TextHeading.MaxLines,
                location
                );
            // Rows start PaddingLarge below the heading.
            textTopLocationY = headingText.Bounds.Bottom + paddingLarge;
            elements.Add(headingText);

            // Text
            LiveTileContentTextElement bodyText = null;

            location = new Point(paddingLarge, textTopLocationY);

            // Ten as the loop bound, so field indexes 1 through 9 are read; index 0 is not read by
            // this loop.
            int limit = 1 + 9;
            for (int index = 1; index < limit; ++index)
            {
                LiveTileTemplateText textItem = content.GetTextField(index);

                text = textItem.Text;
                if (string.IsNullOrEmpty(text) == false)
                {
                    // One line at Normal size per row.
                    bodyText = new LiveTileContentTextElement(text, 1, TileTemplateTextSize.Normal);
                    size = bodyText.GetDefaultSize(metrics, resolutionScale, textWidthConstrain);

                    bodyText.Bounds = new Rectangle(location, size);
            
                    elements.Add(bodyText);

                    location.Y += size.Height;
                }
            }

            return elements;
        }
        #endregion // _TileLargeText01

        #region _TileLargeText02
        /// <summary>
        /// Places a heading, then up to eighteen single-line rows in two equal columns of nine. The
        /// second column returns to the top of the text area.
        /// </summary>
        private List<LiveTileContentElementBase> GetElements_TileLargeText02(TileLargeText02 content)
        {
            ResolutionScale resolutionScale = this.control.ResolutionScale;
            UltraLiveTileViewMetrics metrics = this.control.Metrics;

            List<LiveTileContentElementBase> elements = new List<LiveTileContentElementBase>();

            Size size = Size.Empty;

            int width = metrics[resolutionScale].TileSizeLarge.Width;

            Point location = Point.Empty;

            int paddingLarge = this.PaddingLarge;
            int paddingSmall = this.PaddingSmall;

            string text = null;

            // ------------ [Heading] textWidthConstraining

            location = new Point(paddingLarge, paddingLarge);

            int textWidthConstrain = width - paddingLarge * 2;

            int topOffset = metrics.Internal.FontServer.GetTopOffset(resolutionScale, TileTemplateTextSize.Heading);
            int textTopLocationY = paddingLarge - topOffset;
            location = new Point(paddingLarge, textTopLocationY);

            LiveTileContentTextElement headingText = TileTemplateLayoutManager.CreateMultilineTextElement(
                resolutionScale,
                metrics,
                textWidthConstrain,
                content.TextHeading.Text,
                TileTemplateTextSize.Heading,
                content.TextHeading.MaxLines,
                location
                );
            // Rows start PaddingLarge below the heading.
            textTopLocationY = headingText.Bounds.Bottom + paddingLarge;
            elements.Add(headingText);

            // One column's width: (310 - (6 + 24)) / 2 = 140, so the second column starts at 12 +
            // 140 + 6 = 158 and ends at 298.
            int secondHalfX = (width - (paddingSmall + paddingLarge * 2)) / 2;

            // Text
            LiveTileContentTextElement bodyText = null;

            location = new Point(paddingLarge, textTopLocationY);
            
            // Nineteen as the loop bound, so fields 1 through 18 are read.
            int limit = 1 + 18;
            for (int index = 1; index < limit; ++index)
            {
                // Field 10 is the first of the second column.
                if (index == 10)
                {
                    // Reset the y coordinate back to the top of the text area for the second column
                    location = new Point(paddingLarge + secondHalfX + paddingSmall, textTopLocationY);
                }

                LiveTileTemplateText textItem = content.GetTextField(index);
                text = textItem.Text;
                if (string.IsNullOrEmpty(text) == false)
                {
                    bodyText = new LiveTileContentTextElement(text, 1, TileTemplateTextSize.Normal);
                    // Both columns use the same half width.
                    size = bodyText.GetDefaultSize(metrics, resolutionScale, secondHalfX);
                    bodyText.Bounds = new Rectangle(location, size);
            
                    elements.Add(bodyText);

                    location.Y += size.Height;
                }
            }

            return elements;
        }
        #endregion // _TileLargeText02

        #region _TileLargeText03
        /// <summary>
        /// Places up to eleven single-line rows across the full inner width of a large tile, with
        /// no heading. The first row starts at PaddingLarge minus the Heading top offset, as if a
        /// heading were there.
        /// </summary>
        private List<LiveTileContentElementBase> GetElements_TileLargeText03(TileLargeText03 content)
        {
            ResolutionScale resolutionScale = this.control.ResolutionScale;
            UltraLiveTileViewMetrics metrics = this.control.Metrics;

            List<LiveTileContentElementBase> elements = new List<LiveTileContentElementBase>();

            Size size = Size.Empty;

            int width = metrics[resolutionScale].TileSizeLarge.Width;

            Point location = Point.Empty;

            int paddingLarge = this.PaddingLarge;
            string text = null;

            // ------------ [Heading] textWidthConstraining

            location = new Point(paddingLarge, paddingLarge);

            // Full inner width, used by every row.
            int textWidthConstrain = width - paddingLarge * 2;

            int topOffset = metrics.Internal.FontServer.GetTopOffset(resolutionScale, TileTemplateTextSize.Heading);
            int textTopLocationY = paddingLarge - topOffset;
            location = new Point(paddingLarge, textTopLocationY);

            // Text
            LiveTileContentTextElement bodyText = null;

            // Fields 0 through 10 are read.
            int limit = 11;

            for (int index = 0; index < limit; ++index)
            {
                LiveTileTemplateText textItem = content.GetTextField(index);
                text = textItem.Text;
                if (string.IsNullOrEmpty(text) == false)
                {
                    // One line at Normal size per row; empty fields leave no gap.
                    bodyText = new LiveTileContentTextElement(text, 1, TileTemplateTextSize.Normal);

                    size = bodyText.GetDefaultSize(metrics, resolutionScale, textWidthConstrain);

                    bodyText.Bounds = new Rectangle(location, size);
            
                    elements.Add(bodyText);

                    location.Y += size.Height;
                }
            }

            return elements;
        }
        #endregion // _TileLargeText03

        #region _TileLargeText04
        /// <summary>
        /// Places up to twenty-two single-line rows in two equal columns of eleven, with no
        /// heading. Both columns start at PaddingLarge minus the Heading top offset.
        /// </summary>
        private List<LiveTileContentElementBase> GetElements_TileLargeText04(TileLargeText04 content)
        {
            ResolutionScale resolutionScale = this.control.ResolutionScale;
            UltraLiveTileViewMetrics metrics = this.control.Metrics;

            List<LiveTileContentElementBase> elements = new List<LiveTileContentElementBase>();

            Size size = Size.Empty;

            int width = metrics[resolutionScale].TileSizeLarge.Width;

            Point location = Point.Empty;

            int paddingLarge = this.PaddingLarge;
            int paddingSmall = this.PaddingSmall;

            string text = null;

            // Replaced by the half width below before any row is measured.
            int textWidthConstrain = width - paddingLarge * 2;

            int topOffset = metrics.Internal.FontServer.GetTopOffset(resolutionScale, TileTemplateTextSize.Heading);
            int textTopLocationY = paddingLarge - topOffset;
            location = new Point(paddingLarge, textTopLocationY);

            // Text
            LiveTileContentTextElement bodyText = null;

            int limit = 22;
            // Half of the inner width left after PaddingSmall between the columns: (310 - 30) / 2
            // = 140.
            textWidthConstrain = (width - (paddingSmall + paddingLarge * 2)) / 2;

            for (int index = 0; index < limit; ++index)
            {
                // Field 11 starts the second column, at 12 + 140 + 6 = 158.
                if (index == 11)
                {
                    // Reset the y coordinate back to the top of the tile for the second column
                    location = new Point(paddingLarge + textWidthConstrain + paddingSmall, textTopLocationY);
                }

                LiveTileTemplateText textItem = content.GetTextField(index);

                text = textItem.Text;
                if (string.IsNullOrEmpty(text) == false)
                {
                    // One line at Normal size per row.
                    bodyText = new LiveTileContentTextElement(text, 1, TileTemplateTextSize.Normal);

                    size = bodyText.GetDefaultSize(metrics, resolutionScale, textWidthConstrain);

                    bodyText.Bounds = new Rectangle(location, size);
             
                    elements.Add(bodyText);

                    location.Y += size.Height;
                }
            }

            return elements;
        }
        #endregion // _TileLargeText04

        #region _TileLargeText05
        /// <summary>
        /// Places a heading, then up to eighteen single-line rows in two columns of nine that split
        /// the inner width 40 to 60 percent.
        /// </summary>
        private List<LiveTileContentElementBase> GetElements_TileLargeText05(TileLargeText05 content)
        {
            ResolutionScale resolutionScale = this.control.ResolutionScale;
            UltraLiveTileViewMetrics metrics = this.control.Metrics;

            List<LiveTileContentElementBase> elements = new List<LiveTileContentElementBase>();

            Size size = Size.Empty;

            int width = metrics[resolutionScale].TileSizeLarge.Width;

            Point location = Point.Empty;

            int paddingLarge = this.PaddingLarge;
            int paddingSmall = this.PaddingSmall;

            string text = null;

            // ------------ [Heading] textWidthConstraining

            location = new Point(paddingLarge, paddingLarge);

            int textWidthConstrain = width - paddingLarge * 2;

            int topOffset = metrics.Internal.FontServer.GetTopOffset(resolutionScale, TileTemplateTextSize.Heading);
            int textTopLocationY = paddingLarge - topOffset;
            location = new Point(paddingLarge, textTopLocationY);

            LiveTileContentTextElement headingText = TileTemplateLayoutManager.CreateMultilineTextElement(
                resolutionScale,
                metrics,
                textWidthConstrain,
                content.TextHeading.Text,
                TileTemplateTextSize.Heading,
                content.TextHeading.MaxLines,
                location
                );

            // Rows start PaddingLarge below the heading.
            textTopLocationY = headingText.Bounds.Bottom + paddingLarge;
            location = new Point(paddingLarge, textTopLocationY);
            elements.Add(headingText);

            // The combined width of both columns: 310 - (6 + 24) = 280.
            int totalTextcolWidth = width - (paddingSmall + paddingLarge * 2);

            // 40 percent with integer arithmetic: 280 * 40 / 100 = 112.
            int firstColWidth = totalTextcolWidth * 40 / 100;
            textWidthConstrain = firstColWidth;

            // Text
            LiveTileContentTextElement bodyText = null;

            int limit = 1 + 18;
            for (int index = 1; index < limit; ++index)
            {
                // Field 10 switches to the second column.
                if (index == 10)
                {
                    // 60 percent: 280 * 60 / 100 = 168. The second column starts at 12 + 112 + 6 =
                    // 130 and ends at 298.
                    textWidthConstrain = totalTextcolWidth * 60 / 100;

                    // Reset the y coordinate back to the top of the text area for the second column
                    location = new Point(paddingLarge + firstColWidth + paddingSmall, textTopLocationY);
                }
                LiveTileTemplateText textItem = content.GetTextField(index);

                text = textItem.Text;
                if (string.IsNullOrEmpty(text) == false)
                {
                    bodyText = new LiveTileContentTextElement(text, 1, TileTemplateTextSize.Normal);
                    // Each row is measured against its column's width.
                    size = bodyText.GetDefaultSize(metrics, resolutionScale, textWidthConstrain);
                    bodyText.Bounds = new Rectangle(location, size);
             
                    elements.Add(bodyText);

                    location.Y += size.Height;
                }
            }

            return elements;
        }
        #endregion // _TileLargeText05

        #region _TileLargeText06
        /// <summary>
        /// Places up to twenty-two single-line rows in two columns of eleven that split the inner
        /// width 40 to 60 percent, with no heading; both start at PaddingLarge minus the Heading
        /// top offset.
        /// </summary>
        private List<LiveTileContentElementBase> GetElements_TileLargeText06(TileLargeText06 content)
        {
            ResolutionScale resolutionScale = this.control.ResolutionScale;
            UltraLiveTileViewMetrics metrics = this.control.Metrics;

            List<LiveTileContentElementBase> elements = new List<LiveTileContentElementBase>();

            Size size = Size.Empty;

            int width = metrics[resolutionScale].TileSizeLarge.Width;

            Point location = Point.Empty;

            int paddingLarge = this.PaddingLarge;
            int paddingSmall = this.PaddingSmall;

            string text = null;

            int topOffset = metrics.Internal.FontServer.GetTopOffset(resolutionScale, TileTemplateTextSize.Heading);
            int textTopLocationY = paddingLarge - topOffset;
            location = new Point(paddingLarge, textTopLocationY);

            // Text
            LiveTileContentTextElement bodyText = null;

            // The combined column width: 280 for a width of 310.
            int totalTextcolWidth = width - (paddingSmall + paddingLarge * 2);
            // First column: 40 percent, 112.
            int textWidthConstrain = totalTextcolWidth * 40 / 100;

            int limit = 0 + 22;
            for (int index = 0; index < limit; ++index)
            {
                // Field 11 starts the second column. Its x is computed while textWidthConstrain
                // still holds the first column's width, 12 + 112 + 6 = 130; swapping the two
                // statements below would move the column to 12 + 168 + 6.
                if (index == 11)
                {
                    // Reset the y coordinate back to the top of the tile for the second column
                    location = new Point(paddingLarge + textWidthConstrain + paddingSmall, textTopLocationY);

                    // The second column is 60 percent, 168.
                    textWidthConstrain = totalTextcolWidth * 60 / 100;
                }
                LiveTileTemplateText textItem = content.GetTextField(index);

                text = textItem.Text;
                if (string.IsNullOrEmpty(text) == false)
                {
                    // One line at Normal size per row.
                    bodyText = new LiveTileContentTextElement(text, 1, TileTemplateTextSize.Normal);

                    size = bodyText.GetDefaultSize(metrics, resolutionScale, textWidthConstrain);
                    bodyText.Bounds = new Rectangle(location, size);
             
                    elements.Add(bodyText);

                    location.Y += size.Height;
                }
            }
            return elements;
        }
        #endregion // _TileLargeText06

        #region _TileLargeText07
        /// <summary>
        /// Places a heading, then up to eighteen single-line rows in a narrow 15 percent column and
        /// a wide 85 percent column of nine rows each.
        /// </summary>
        private List<LiveTileContentElementBase> GetElements_TileLargeText07(TileLargeText07 content)
        {
            ResolutionScale resolutionScale = this.control.ResolutionScale;
            UltraLiveTileViewMetrics metrics = this.control.Metrics;

            List<LiveTileContentElementBase> elements = new List<LiveTileContentElementBase>();

            Size size = Size.Empty;

            int width = metrics[resolutionScale].TileSizeLarge.Width;

            Point location = Point.Empty;

            int paddingLarge = this.PaddingLarge;
            int paddingSmall = this.PaddingSmall;

            string text = null;

            // ------------ [Heading] textWidthConstraining

            location = new Point(paddingLarge, paddingLarge);

            int textWidthConstrain = width - paddingLarge * 2;

            int topOffset = metrics.Internal.FontServer.GetTopOffset(resolutionScale, TileTemplateTextSize.Heading);
            int textTopLocationY = paddingLarge - topOffset;
            location = new Point(paddingLarge, textTopLocationY);

            LiveTileContentTextElement headingText = TileTemplateLayoutManager.CreateMultilineTextElement(
                resolutionScale,
                metrics,
                textWidthConstrain,
                content.TextHeading.Text,
                TileTemplateTextSize.Heading,
                content.TextHeading.MaxLines,
                location
                );
            // Rows start PaddingLarge below the heading.
            textTopLocationY = headingText.Bounds.Bottom + paddingLarge;
            location = new Point(paddingLarge, textTopLocationY);
            elements.Add(headingText);

            // Text
            LiveTileContentTextElement bodyText = null;

            // The combined column width, 280 for a width of 310.
            int totalTextcolWidth = width - (paddingSmall + paddingLarge * 2);

            // 15 percent with integer arithmetic: 280 * 15 / 100 = 42.
            int firstColWidth = totalTextcolWidth * 15 / 100;

            textWidthConstrain = firstColWidth;

            // Fields 1 through 18.
            int limit = 1 + 18;
            for (int index = 1; index < limit; ++index)
            {
                if (index == 10)
                {
                    // 85 percent: 238. The second column starts at 12 + 42 + 6 = 60 and ends at
                    // 298.
                    textWidthConstrain = totalTextcolWidth * 85 / 100;

                    // Reset the y coordinate back to the top of the text area for the second column
                    location = new Point(paddingLarge + firstColWidth + paddingSmall, textTopLocationY);
                }
                LiveTileTemplateText textItem = content.GetTextField(index);
                text = textItem.Text;
                if (string.IsNullOrEmpty(text) == false)
                {
                    // One line at Normal size per row.
                    bodyText = new LiveTileContentTextElement(text, 1, TileTemplateTextSize.Normal);
                    size = bodyText.GetDefaultSize(metrics, resolutionScale, textWidthConstrain);
                    bodyText.Bounds = new Rectangle(location, size);
             
                    elements.Add(bodyText);

                    location.Y += size.Height;
                }
            }

            return elements;
        }
        #endregion // _TileLargeText07

        #region _TileLargeText08
        /// <summary>
        /// Places up to twenty-two single-line rows in a 15 percent column and an 85 percent column
        /// of eleven rows each, with no heading; both start at PaddingLarge minus the Heading top
        /// offset.
        /// </summary>
        private List<LiveTileContentElementBase> GetElements_TileLargeText08(TileLargeText08 content)
        {
            ResolutionScale resolutionScale = this.control.ResolutionScale;
            UltraLiveTileViewMetrics metrics = this.control.Metrics;

            List<LiveTileContentElementBase> elements = new List<LiveTileContentElementBase>();

            Size size = Size.Empty;

            int width = metrics[resolutionScale].TileSizeLarge.Width;

            Point location = Point.Empty;

            int paddingLarge = this.PaddingLarge;
            int paddingSmall = this.PaddingSmall;

            string text = null;

            int topOffset = metrics.Internal.FontServer.GetTopOffset(resolutionScale, TileTemplateTextSize.Heading);
            int textTopLocationY = paddingLarge - topOffset;
            location = new Point(paddingLarge, textTopLocationY);

            // Text
            LiveTileContentTextElement bodyText = null;

            // The combined column width, 280 for a width of 310.
            int totalTextcolWidth = width - (paddingSmall + paddingLarge * 2);

            // 15 percent: 42.
            int firstColWidth = totalTextcolWidth * 15 / 100;
            int textWidthConstrain = firstColWidth;

            int limit = 0 + 22;
            for (int index = 0; index < limit; ++index)
            {
                // Field 11 starts the second column.
                if (index == 11)
                {
                    // 85 percent: 238, at x = 12 + 42 + 6 = 60.
                    textWidthConstrain = totalTextcolWidth * 85 / 100;

                    // Reset the y coordinate back to the top of the tile for the second column
                    location = new Point(paddingLarge + firstColWidth + paddingSmall, textTopLocationY);
                }
                LiveTileTemplateText textItem = content.GetTextField(index);
                text = textItem.Text;

                if (string.IsNullOrEmpty(text) == false)
                {
                    // One line at Normal size per row.
                    bodyText = new LiveTileContentTextElement(text, 1, TileTemplateTextSize.Normal);

                    size = bodyText.GetDefaultSize(metrics, resolutionScale, textWidthConstrain);
                    bodyText.Bounds = new Rectangle(location, size);

                    elements.Add(bodyText);

                    location.Y += size.Height;
                }
            }

            return elements;
        }
        #endregion // _TileLargeText08

        #region _TileLargeTextList01
        /// <summary>
        /// Lays out three evenly spaced groups, each a heading followed by up to two single-line
        /// body texts. The groups divide the height between the first heading and the logo strip;
        /// the large tile's width stands in for that height.
        /// </summary>
        private List<LiveTileContentElementBase> GetElements_TileLargeTextList01(TileLargeTextList01 content)
        {
            ResolutionScale resolutionScale = this.control.ResolutionScale;
            UltraLiveTileViewMetrics metrics = this.control.Metrics;

            List<LiveTileContentElementBase> elements = new List<LiveTileContentElementBase>();

            Size size = Size.Empty;

            int width = metrics[resolutionScale].TileSizeLarge.Width;

            Point location = Point.Empty;

            int paddingLarge = this.PaddingLarge;

            string text = null;

            // ------------ [Heading] textWidthConstraining

            location = new Point(paddingLarge, paddingLarge);

            // Full inner width for headings and bodies.
            int textWidthConstrain = width - paddingLarge * 2;

            // Heading top offset for this scale.
            int topOffset = metrics.Internal.FontServer.GetTopOffset(resolutionScale, TileTemplateTextSize.Heading);
            int textTopLocationY = paddingLarge - topOffset;
            location = new Point(paddingLarge, textTopLocationY);

            // The height to divide: 310 - (8 + 40) = 262 when the first heading starts at 8 and
            // the logo strip is 40.
            int totalHeight = width - (textTopLocationY + metrics[resolutionScale].LogoAreaHeight);

            // 262 / 3 = 87, so groups start at 8, 95 and 182.
            int spacing = totalHeight / 3;
            int[] rowTopLocationY = new int[]{
                textTopLocationY, 
                textTopLocationY + spacing,
                textTopLocationY + spacing * 2
            };

            // index takes 0, 3 and 6: headings are fields 0, 3 and 6, and bodies are fields 1-2,
            // 4-5 and 7-8.
            for (int index = 0; index <= 6; index += 3)
            {
                location.Y = rowTopLocationY[index / 3];

                // Size is forced to Heading, and every group's heading uses TextHeading1's
                // MaxLines, whichever field supplies the text.
                LiveTileContentTextElement headingText = TileTemplateLayoutManager.CreateMultilineTextElement(
                    resolutionScale,
                    metrics,
                    textWidthConstrain,
                    content.GetTextField(index).Text,
                    TileTemplateTextSize.Heading,
                    content.TextHeading1.MaxLines,
                    location
                    );

                // Reused as this group's heading bottom, the top of its bodies.
                textTopLocationY = headingText.Bounds.Bottom;

                elements.Add(headingText);

                LiveTileTemplateText textItem = content.GetTextField(index + 1);
                // Second body field of the group.
                LiveTileTemplateText extraTextItem = content.GetTextField(index + 2);

                LiveTileContentTextElement extraBodyText = null;
                string[] extraBody = new string[] {
                    textItem.Text,
                    extraTextItem.Text
                };
                
                int extraBodyTextCount = extraBody.Length;

                // Bodies return to the left inset and start under the heading.
                location = new Point(paddingLarge, textTopLocationY);

                // Each non-empty body is one line at Normal size; empty ones leave no gap.
                for (int extraBodyTextIndex = 0; extraBodyTextIndex <= extraBodyTextCount - 1; extraBodyTextIndex++)
                {
                    text = extraBody[extraBodyTextIndex];
                    if (string.IsNullOrEmpty(text) == false)
                    {
                        extraBodyText = new LiveTileContentTextElement(text, 1, TileTemplateTextSize.Normal);

                        size = extraBodyText.GetDefaultSize(metrics, resolutionScale, textWidthConstrain);
                        extraBodyText.Bounds = new Rectangle(location, size);

                        elements.Add(extraBodyText);

                        location.Y += size.Height;
                    }
                }
            }

            return elements;
        }
        #endregion // _TileLargeTextList01

        #region _TileLargeTextList02
        /// <summary>
        /// Places three text fields at an even spacing down a large tile, each up to three lines of
        /// Normal text, with no headings. Each row's top is set by the spacing alone, not by the
        /// previous row's height.
        /// </summary>
        private List<LiveTileContentElementBase> GetElements_TileLargeTextList02(TileLargeTextList02 content)
        {
            ResolutionScale resolutionScale = this.control.ResolutionScale;
            UltraLiveTileViewMetrics metrics = this.control.Metrics;

            List<LiveTileContentElementBase> elements = new List<LiveTileContentElementBase>();

            Size size = Size.Empty;

            int width = metrics[resolutionScale].TileSizeLarge.Width;

            Point location = Point.Empty;

            int paddingLarge = this.PaddingLarge;

            // ------------ [Heading] textWidthConstraining

            location = new Point(paddingLarge, paddingLarge);

            // Full inner width for every row.
            int textWidthConstrain = width - paddingLarge * 2;

            int topOffset = metrics.Internal.FontServer.GetTopOffset(resolutionScale, TileTemplateTextSize.Heading);
            int textTopLocationY = paddingLarge - topOffset;
            location = new Point(paddingLarge, textTopLocationY);

            // The height to divide, taking the width as the tile's height: 310 - (8 + 40) = 262.
            int totalHeight = width - (textTopLocationY + metrics[resolutionScale].LogoAreaHeight);
            // 87, so rows start at 8, 95 and 182.
            int spacing = totalHeight / 3;

            for (int index = 0; index <= 2; index++)
            {
                // Text
                LiveTileTemplateText textItem = content.GetTextField(index);

                // Fixed at three lines of Normal size regardless of the item's settings, and added
                // even when the text is empty.
                LiveTileContentTextElement bodyText = new LiveTileContentTextElement(textItem.Text, 3, TileTemplateTextSize.Normal);

                size = bodyText.GetDefaultSize(metrics, resolutionScale, textWidthConstrain);

                bodyText.Bounds = new Rectangle(location, size);
                
                elements.Add(bodyText);
                // Steps down by the fixed spacing, so a long row that measures taller than the
                // spacing can reach into the next.
                location.Y += spacing;
            }

            return elements;
        }
        #endregion // _TileLargeTextList02

        #region _TileLargeTextList03
        /// <summary>
        /// Lays out three evenly spaced groups, each a heading and at most one body text below it.
        /// Headings are fields 0, 2 and 4 and bodies fields 1, 3 and 5.
        /// </summary>
        private List<LiveTileContentElementBase> GetElements_TileLargeTextList03(TileLargeTextList03 content)
        {
            ResolutionScale resolutionScale = this.control.ResolutionScale;
            UltraLiveTileViewMetrics metrics = this.control.Metrics;

            List<LiveTileContentElementBase> elements = new List<LiveTileContentElementBase>();

            Size size = Size.Empty;

            int width = metrics[resolutionScale].TileSizeLarge.Width;

            Point location = Point.Empty;

            int paddingLarge = this.PaddingLarge;

            string text = null;

            // ------------ [Heading] textWidthConstraining

            location = new Point(paddingLarge, paddingLarge);

            int textWidthConstrain = width - paddingLarge * 2;

            int topOffset = metrics.Internal.FontServer.GetTopOffset(resolutionScale, TileTemplateTextSize.Heading);
            int textTopLocationY = paddingLarge - topOffset;
            location = new Point(paddingLarge, textTopLocationY);

            // The height to divide: 262 with the usual example numbers.
            int totalHeight = width - (textTopLocationY + metrics[resolutionScale].LogoAreaHeight);

            // 87, so groups start at 8, 95 and 182.
            int spacing = totalHeight / 3;

            int[] rowTopLocationY = new int[]{
                textTopLocationY, 
                textTopLocationY + spacing,
                textTopLocationY + spacing * 2
            };

            // index takes 0, 2 and 4; index / 2 gives the group slot.
            for (int index = 0; index <= 4; index += 2)
            {
                location.Y = rowTopLocationY[index / 2];

                // Size is forced to Heading, with TextHeading1's MaxLines for every group.
                LiveTileContentTextElement headingText = TileTemplateLayoutManager.CreateMultilineTextElement(
                    resolutionScale,
                    metrics,
                    textWidthConstrain,
                    content.GetTextField(index).Text,
                    TileTemplateTextSize.Heading,
                    content.TextHeading1.MaxLines,
                    location
                    );

                // Reused as the heading's bottom, the top of the body below it.
                textTopLocationY = headingText.Bounds.Bottom;

                elements.Add(headingText);

                // Text
                LiveTileContentTextElement bodyText;

                LiveTileTemplateText textItem = content.GetTextField(index + 1);

                bodyText = null;

                // The body returns to the left inset under the heading.
                location = new Point(paddingLarge, textTopLocationY);
                text = textItem.Text;
                if (string.IsNullOrEmpty(text) == false)
                {
                    // Uses the item's MaxLines at Normal size.
                    bodyText = new LiveTileContentTextElement(text, textItem.MaxLines, TileTemplateTextSize.Normal);

                    size = bodyText.GetDefaultSize(metrics, resolutionScale, textWidthConstrain);
                    bodyText.Bounds = new Rectangle(location, size);

                    elements.Add(bodyText);

                    location.Y += size.Height;
                }
            }

            return elements;
        }
        #endregion // _TileLargeTextList03

        #endregion // Large

        #endregion // GetElements_TemplateSpecific

        #region Helpers
        /// <summary>
        /// The narrow left-column width for TileWideText07: the full width of the small
        /// image-collection image at the given scale.
        /// </summary>
        private static int GetSmallColumnWidth(UltraLiveTileViewMetrics metrics, ResolutionScale resolutionScale)
        {
            return metrics.GetImageSize(resolutionScale, TileImageSize.ImageCollectionSmall).Width;
        }

        /// <summary>
        /// A third of the small image-collection width, dropping any remainder: 90 gives 30 and 100
        /// gives 33.
        /// </summary>
        private static int GetPrefixColumnWidth(UltraLiveTileViewMetrics metrics, ResolutionScale resolutionScale)
        {
            return metrics.GetImageSize(resolutionScale, TileImageSize.ImageCollectionSmall).Width / 3;
        }

        /// <summary>
        /// Builds a text element and sizes it by measuring the text with the cached font for the
        /// given size and scale, limited to the given width and line count. The bounds start at
        /// location with the measured size, and any element that follows is positioned from the
        /// bottom of these bounds.
        /// </summary>
        private static LiveTileContentTextElement CreateMultilineTextElement(
            ResolutionScale resolutionScale,
            UltraLiveTileViewMetrics metrics,
            int constrainingWidth,
            string text,
            TileTemplateTextSize textSize,
            int maxLines, Point location)
        {
            // The font server supplies the font for this scale and text size; it is used only for
            // measuring here.
            Font cachedFont = metrics.Internal.FontServer[resolutionScale, textSize];
            
            // The element receives the same text, line limit and size that are measured, so what
            // is drawn matches what was measured.
            LiveTileContentTextElement textElement = new LiveTileContentTextElement(text, maxLines, textSize);
            // MeasureString takes both the width and maxLines, so the height never exceeds
            // maxLines lines at that font.
            Size size = metrics.MeasureString(text, cachedFont, constrainingWidth, maxLines);
            
            // Bounds are set here; callers may still replace them, as the overlay builders do to
            // anchor text at the bottom.
            textElement.Bounds = new Rectangle(location, size);
            return textElement;
        }
        #endregion // Helpers

        #endregion // Methods
    }
}
