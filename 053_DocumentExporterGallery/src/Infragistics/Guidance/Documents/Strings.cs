// The gallery's strongly typed strings (Strings.resx).
namespace Infragistics.Guidance.Documents
{
    using System.Globalization;
    using System.Resources;

    /// <summary>
    /// Holds one lazily created ResourceManager and one read-only property per resource key. Each
    /// property calls GetString with its own key and the shared Culture on every read, so it
    /// returns whatever the manager resolves for that culture at that moment. The properties follow
    /// ordinal key order, which shows where a new key belongs.
    /// </summary>
    internal static class Strings
    {
        /// <summary>
        /// Null until the first property read; after that every getter reuses this one manager,
        /// which itself caches the resource sets it loads for each culture.
        /// </summary>
        private static ResourceManager resourceManager;

        /// <summary>
        /// Internal, like the class, so only this assembly can reach it; GetObject or GetStream can
        /// be called on it for entries that have no property here.
        /// </summary>
        internal static ResourceManager ResourceManager
        {
            get
            {
                // The base name must equal the manifest name of the embedded Strings resources in
                // this assembly; if it does not, GetString throws MissingManifestResourceException
                // instead of returning null.
                if (resourceManager == null)
                    resourceManager = new ResourceManager("Infragistics.Guidance.Documents.Strings", typeof(Strings).Assembly);
                return resourceManager;
            }
        }

        /// <summary>
        /// Null by default, which makes GetString use the current thread's CurrentUICulture;
        /// setting it changes the result of every getter at once. Lookups fall back from a specific
        /// culture to its parent and then to the neutral resources, so a key missing from a
        /// satellite file still resolves.
        /// </summary>
        internal static CultureInfo Culture { get; set; }

        /// <summary>
        /// When a key is absent from every resource set searched, GetString returns null instead of
        /// throwing, so a misspelled key surfaces as a null string at the caller rather than here.
        /// </summary>
        internal static string Attachments_Content
        {
            // GetString returns the stored text as it is, with no trimming or formatting; any
            // composite-format placeholders in it are left for the caller to fill.
            get { return ResourceManager.GetString("Attachments_Content", Culture); }
        }

        internal static string Attachments_Description
        {
            get { return ResourceManager.GetString("Attachments_Description", Culture); }
        }

        /// <summary>
        /// Every key prefix here except Pattern_ and Shared_ has a _Title entry;
        /// NotImplementedError has no prefix at all.
        /// </summary>
        internal static string Attachments_Title
        {
            get { return ResourceManager.GetString("Attachments_Title", Culture); }
        }

        /// <summary>
        /// Only the literal passed to GetString ties a property to its entry: renaming the property
        /// changes nothing, but the literal must match the resx entry name exactly, including case.
        /// </summary>
        internal static string Bands_Band
        {
            get { return ResourceManager.GetString("Bands_Band", Culture); }
        }

        internal static string Bands_BandDivider
        {
            get { return ResourceManager.GetString("Bands_BandDivider", Culture); }
        }

        internal static string Bands_BandFooter
        {
            get { return ResourceManager.GetString("Bands_BandFooter", Culture); }
        }

        internal static string Bands_BandHeader
        {
            get { return ResourceManager.GetString("Bands_BandHeader", Culture); }
        }

        internal static string Bands_Title
        {
            get { return ResourceManager.GetString("Bands_Title", Culture); }
        }

        /// <summary>
        /// The value comes back as a plain string; nothing here checks that it is a usable path or
        /// URL, and a satellite resource file may hold a different one for each culture.
        /// </summary>
        internal static string Callback_FileUrl
        {
            get { return ResourceManager.GetString("Callback_FileUrl", Culture); }
        }

        internal static string Callback_Title
        {
            get { return ResourceManager.GetString("Callback_Title", Culture); }
        }

        /// <summary>
        /// The 2 is part of the key name; no page number is computed here.
        /// </summary>
        internal static string Canvas_GoToPage2
        {
            get { return ResourceManager.GetString("Canvas_GoToPage2", Culture); }
        }

        internal static string Canvas_Title
        {
            get { return ResourceManager.GetString("Canvas_Title", Culture); }
        }

        /// <summary>
        /// Condition_DoesFit and Condition_DoesNotFit are two separate entries, and this class does
        /// not choose between them.
        /// </summary>
        internal static string Condition_Condition
        {
            get { return ResourceManager.GetString("Condition_Condition", Culture); }
        }

        internal static string Condition_DoesFit
        {
            get { return ResourceManager.GetString("Condition_DoesFit", Culture); }
        }

        internal static string Condition_DoesNotFit
        {
            get { return ResourceManager.GetString("Condition_DoesNotFit", Culture); }
        }

        internal static string Condition_Title
        {
            get { return ResourceManager.GetString("Condition_Title", Culture); }
        }

        /// <summary>
        /// Separate from Callback_FileUrl even though the suffix is the same: changing one entry in
        /// the resx leaves the other as it was.
        /// </summary>
        internal static string Container_FileUrl
        {
            get { return ResourceManager.GetString("Container_FileUrl", Culture); }
        }

        internal static string Container_Title
        {
            get { return ResourceManager.GetString("Container_Title", Culture); }
        }

        /// <summary>
        /// One entry per format (HTML, RTF, TXT); each getter reads its own key, so another format
        /// needs both a resx entry and a property here.
        /// </summary>
        internal static string Converters_HTMLUrl
        {
            get { return ResourceManager.GetString("Converters_HTMLUrl", Culture); }
        }

        internal static string Converters_RTFUrl
        {
            get { return ResourceManager.GetString("Converters_RTFUrl", Culture); }
        }

        internal static string Converters_TXTUrl
        {
            get { return ResourceManager.GetString("Converters_TXTUrl", Culture); }
        }

        internal static string Converters_Title
        {
            get { return ResourceManager.GetString("Converters_Title", Culture); }
        }

        /// <summary>
        /// Nothing is cached in this class: each read repeats the lookup, and the result changes
        /// only when Culture or the loaded resources differ.
        /// </summary>
        internal static string CustomProperties_Description
        {
            get { return ResourceManager.GetString("CustomProperties_Description", Culture); }
        }

        internal static string CustomProperties_Title
        {
            get { return ResourceManager.GetString("CustomProperties_Title", Culture); }
        }

        internal static string FileBuffer_Title
        {
            // A missing resx entry does not break the build, because the property compiles against
            // the literal alone; the gap shows only as null at run time.
            get { return ResourceManager.GetString("FileBuffer_Title", Culture); }
        }

        internal static string Flow_ByColumns
        {
            get { return ResourceManager.GetString("Flow_ByColumns", Culture); }
        }

        internal static string Flow_ByRows
        {
            get { return ResourceManager.GetString("Flow_ByRows", Culture); }
        }

        internal static string Flow_Title
        {
            get { return ResourceManager.GetString("Flow_Title", Culture); }
        }

        /// <summary>
        /// GetString throws InvalidOperationException if the entry under a key is not a string, so
        /// each entry read here must stay a string in the resx.
        /// </summary>
        internal static string FontEmbedding_ContentDescription
        {
            get { return ResourceManager.GetString("FontEmbedding_ContentDescription", Culture); }
        }

        internal static string FontEmbedding_ContentHeader
        {
            get { return ResourceManager.GetString("FontEmbedding_ContentHeader", Culture); }
        }

        internal static string FontEmbedding_Title
        {
            get { return ResourceManager.GetString("FontEmbedding_Title", Culture); }
        }

        /// <summary>
        /// Grid_ has eight entries, from Grid_Cell to Grid_Title; Bands_ and Table_ use the same
        /// Divider, Footer and Header naming, but under their own keys, so their texts are edited
        /// separately.
        /// </summary>
        internal static string Grid_Cell
        {
            get { return ResourceManager.GetString("Grid_Cell", Culture); }
        }

        internal static string Grid_Content
        {
            get { return ResourceManager.GetString("Grid_Content", Culture); }
        }

        internal static string Grid_Grid
        {
            get { return ResourceManager.GetString("Grid_Grid", Culture); }
        }

        internal static string Grid_GridDivider
        {
            get { return ResourceManager.GetString("Grid_GridDivider", Culture); }
        }

        internal static string Grid_GridFooter
        {
            get { return ResourceManager.GetString("Grid_GridFooter", Culture); }
        }

        internal static string Grid_GridHeader
        {
            get { return ResourceManager.GetString("Grid_GridHeader", Culture); }
        }

        internal static string Grid_Row
        {
            get { return ResourceManager.GetString("Grid_Row", Culture); }
        }

        internal static string Grid_Title
        {
            get { return ResourceManager.GetString("Grid_Title", Culture); }
        }

        /// <summary>
        /// Grouping_Title sorts between Grouping_Horizontal and Grouping_Vertical only because the
        /// properties follow ordinal key order, not meaning.
        /// </summary>
        internal static string Grouping_Horizontal
        {
            get { return ResourceManager.GetString("Grouping_Horizontal", Culture); }
        }

        internal static string Grouping_Title
        {
            get { return ResourceManager.GetString("Grouping_Title", Culture); }
        }

        internal static string Grouping_Vertical
        {
            get { return ResourceManager.GetString("Grouping_Vertical", Culture); }
        }

        internal static string Hyperlinks_Hyperlinks
        {
            get { return ResourceManager.GetString("Hyperlinks_Hyperlinks", Culture); }
        }

        internal static string Hyperlinks_NextLink
        {
            get { return ResourceManager.GetString("Hyperlinks_NextLink", Culture); }
        }

        internal static string Hyperlinks_PreviousLink
        {
            get { return ResourceManager.GetString("Hyperlinks_PreviousLink", Culture); }
        }

        internal static string Hyperlinks_Title
        {
            get { return ResourceManager.GetString("Hyperlinks_Title", Culture); }
        }

        /// <summary>
        /// Hyperlinks_WebsiteLink and Hyperlinks_WebsiteLinkURL are separate entries, so changing
        /// one in a satellite file leaves the other at its fallback value.
        /// </summary>
        internal static string Hyperlinks_WebsiteLink
        {
            get { return ResourceManager.GetString("Hyperlinks_WebsiteLink", Culture); }
        }

        internal static string Hyperlinks_WebsiteLinkURL
        {
            get { return ResourceManager.GetString("Hyperlinks_WebsiteLinkURL", Culture); }
        }

        internal static string Images_Title
        {
            get { return ResourceManager.GetString("Images_Title", Culture); }
        }

        /// <summary>
        /// Invoice_ is the largest prefix, with nineteen entries; Invoice_Title and
        /// Invoice_TitleLiteral are distinct keys read by distinct properties.
        /// </summary>
        internal static string Invoice_Address
        {
            get { return ResourceManager.GetString("Invoice_Address", Culture); }
        }

        internal static string Invoice_BillTo
        {
            get { return ResourceManager.GetString("Invoice_BillTo", Culture); }
        }

        internal static string Invoice_City
        {
            get { return ResourceManager.GetString("Invoice_City", Culture); }
        }

        internal static string Invoice_CompanyAddress
        {
            get { return ResourceManager.GetString("Invoice_CompanyAddress", Culture); }
        }

        internal static string Invoice_CompanyName
        {
            get { return ResourceManager.GetString("Invoice_CompanyName", Culture); }
        }

        internal static string Invoice_ContactInfo
        {
            get { return ResourceManager.GetString("Invoice_ContactInfo", Culture); }
        }

        internal static string Invoice_Country
        {
            get { return ResourceManager.GetString("Invoice_Country", Culture); }
        }

        internal static string Invoice_Email
        {
            get { return ResourceManager.GetString("Invoice_Email", Culture); }
        }

        internal static string Invoice_Fax
        {
            get { return ResourceManager.GetString("Invoice_Fax", Culture); }
        }

        internal static string Invoice_Name
        {
            get { return ResourceManager.GetString("Invoice_Name", Culture); }
        }

        internal static string Invoice_Phone
        {
            get { return ResourceManager.GetString("Invoice_Phone", Culture); }
        }

        internal static string Invoice_Quantity
        {
            get { return ResourceManager.GetString("Invoice_Quantity", Culture); }
        }

        internal static string Invoice_ShipTo
        {
            get { return ResourceManager.GetString("Invoice_ShipTo", Culture); }
        }

        internal static string Invoice_Title
        {
            get { return ResourceManager.GetString("Invoice_Title", Culture); }
        }

        internal static string Invoice_TitleLiteral
        {
            get { return ResourceManager.GetString("Invoice_TitleLiteral", Culture); }
        }

        internal static string Invoice_Total
        {
            get { return ResourceManager.GetString("Invoice_Total", Culture); }
        }

        internal static string Invoice_TotalPrice
        {
            get { return ResourceManager.GetString("Invoice_TotalPrice", Culture); }
        }

        internal static string Invoice_UnitPrice
        {
            get { return ResourceManager.GetString("Invoice_UnitPrice", Culture); }
        }

        internal static string Invoice_Web
        {
            get { return ResourceManager.GetString("Invoice_Web", Culture); }
        }

        /// <summary>
        /// If the resources for the current culture lack a key, the lookup falls back without any
        /// error, so a partly translated resx yields text in mixed languages rather than an
        /// exception.
        /// </summary>
        internal static string LightweightElements_DividerText
        {
            get { return ResourceManager.GetString("LightweightElements_DividerText", Culture); }
        }

        internal static string LightweightElements_ListItem
        {
            get { return ResourceManager.GetString("LightweightElements_ListItem", Culture); }
        }

        internal static string LightweightElements_QuickImage
        {
            get { return ResourceManager.GetString("LightweightElements_QuickImage", Culture); }
        }

        internal static string LightweightElements_QuickList
        {
            get { return ResourceManager.GetString("LightweightElements_QuickList", Culture); }
        }

        internal static string LightweightElements_QuickTable
        {
            get { return ResourceManager.GetString("LightweightElements_QuickTable", Culture); }
        }

        internal static string LightweightElements_Title
        {
            get { return ResourceManager.GetString("LightweightElements_Title", Culture); }
        }

        /// <summary>
        /// List_List repeats its prefix after the underscore, as do Condition_Condition, Grid_Grid,
        /// Hyperlinks_Hyperlinks, Rotator_Rotator, Shapes_Shapes, Site_Site, Table_Table and
        /// Tree_Tree; each is still a key of its own.
        /// </summary>
        internal static string List_List
        {
            get { return ResourceManager.GetString("List_List", Culture); }
        }

        internal static string List_Title
        {
            get { return ResourceManager.GetString("List_Title", Culture); }
        }

        /// <summary>
        /// One of five plain _Description keys, with those of Attachments_, CustomProperties_,
        /// RuledLine_ and ViewerPreferences_; FontEmbedding_ContentDescription uses a longer
        /// suffix.
        /// </summary>
        internal static string LocalFonts_Description
        {
            get { return ResourceManager.GetString("LocalFonts_Description", Culture); }
        }

        internal static string LocalFonts_Title
        {
            get { return ResourceManager.GetString("LocalFonts_Title", Culture); }
        }

        internal static string MetafileImage_Metafile
        {
            get { return ResourceManager.GetString("MetafileImage_Metafile", Culture); }
        }

        internal static string MetafileImage_Title
        {
            get { return ResourceManager.GetString("MetafileImage_Title", Culture); }
        }

        /// <summary>
        /// The only key with no prefix; it is read like every other entry, and this class throws
        /// nothing of its own.
        /// </summary>
        internal static string NotImplementedError
        {
            get { return ResourceManager.GetString("NotImplementedError", Culture); }
        }

        /// <summary>
        /// Pattern_ and Patterns_ are distinct prefixes; ordinal order puts every Pattern_ key
        /// before Patterns_Title because the underscore sorts below the letter s.
        /// </summary>
        internal static string Pattern_Child
        {
            get { return ResourceManager.GetString("Pattern_Child", Culture); }
        }

        internal static string Pattern_FlowPattern
        {
            get { return ResourceManager.GetString("Pattern_FlowPattern", Culture); }
        }

        internal static string Pattern_GridPattern
        {
            get { return ResourceManager.GetString("Pattern_GridPattern", Culture); }
        }

        internal static string Pattern_ListPattern
        {
            get { return ResourceManager.GetString("Pattern_ListPattern", Culture); }
        }

        internal static string Pattern_RootNode
        {
            get { return ResourceManager.GetString("Pattern_RootNode", Culture); }
        }

        internal static string Pattern_TablePattern
        {
            get { return ResourceManager.GetString("Pattern_TablePattern", Culture); }
        }

        internal static string Pattern_TextPattern
        {
            get { return ResourceManager.GetString("Pattern_TextPattern", Culture); }
        }

        internal static string Pattern_TreePattern
        {
            get { return ResourceManager.GetString("Pattern_TreePattern", Culture); }
        }

        internal static string Patterns_Title
        {
            get { return ResourceManager.GetString("Patterns_Title", Culture); }
        }

        internal static string Printing_Title
        {
            get { return ResourceManager.GetString("Printing_Title", Culture); }
        }

        /// <summary>
        /// Numbered keys such as RichContent_Content1 and RichContent_Content2 are independent
        /// entries; this class neither joins them nor derives one from the other.
        /// </summary>
        internal static string RichContent_Content1
        {
            get { return ResourceManager.GetString("RichContent_Content1", Culture); }
        }

        internal static string RichContent_Content2
        {
            get { return ResourceManager.GetString("RichContent_Content2", Culture); }
        }

        internal static string RichContent_Title
        {
            get { return ResourceManager.GetString("RichContent_Title", Culture); }
        }

        internal static string Rotator_RotatedText
        {
            get { return ResourceManager.GetString("Rotator_RotatedText", Culture); }
        }

        internal static string Rotator_Rotator
        {
            get { return ResourceManager.GetString("Rotator_Rotator", Culture); }
        }

        internal static string Rotator_Title
        {
            get { return ResourceManager.GetString("Rotator_Title", Culture); }
        }

        internal static string RuledLine_Description
        {
            get { return ResourceManager.GetString("RuledLine_Description", Culture); }
        }

        internal static string RuledLine_Title
        {
            get { return ResourceManager.GetString("RuledLine_Title", Culture); }
        }

        /// <summary>
        /// Sixteen entries, second only to Invoice_; Sections_Header and Sections_Heading differ by
        /// one letter, so a typo in either literal is easy to miss and yields null.
        /// </summary>
        internal static string Sections_Decoration
        {
            get { return ResourceManager.GetString("Sections_Decoration", Culture); }
        }

        internal static string Sections_Footer
        {
            get { return ResourceManager.GetString("Sections_Footer", Culture); }
        }

        internal static string Sections_Header
        {
            get { return ResourceManager.GetString("Sections_Header", Culture); }
        }

        internal static string Sections_Heading
        {
            get { return ResourceManager.GetString("Sections_Heading", Culture); }
        }

        internal static string Sections_Index
        {
            get { return ResourceManager.GetString("Sections_Index", Culture); }
        }

        internal static string Sections_IndexTargets
        {
            get { return ResourceManager.GetString("Sections_IndexTargets", Culture); }
        }

        internal static string Sections_Page
        {
            get { return ResourceManager.GetString("Sections_Page", Culture); }
        }

        /// <summary>
        /// Returned as stored; if the text holds placeholders, this getter does not fill them in.
        /// </summary>
        internal static string Sections_PagingTemplate
        {
            get { return ResourceManager.GetString("Sections_PagingTemplate", Culture); }
        }

        internal static string Sections_StandAlonePage
        {
            get { return ResourceManager.GetString("Sections_StandAlonePage", Culture); }
        }

        internal static string Sections_Stationery
        {
            get { return ResourceManager.GetString("Sections_Stationery", Culture); }
        }

        internal static string Sections_StyledText1
        {
            get { return ResourceManager.GetString("Sections_StyledText1", Culture); }
        }

        internal static string Sections_StyledText2
        {
            get { return ResourceManager.GetString("Sections_StyledText2", Culture); }
        }

        internal static string Sections_StyledText3
        {
            get { return ResourceManager.GetString("Sections_StyledText3", Culture); }
        }

        internal static string Sections_TableOfContents
        {
            get { return ResourceManager.GetString("Sections_TableOfContents", Culture); }
        }

        internal static string Sections_Target
        {
            get { return ResourceManager.GetString("Sections_Target", Culture); }
        }

        internal static string Sections_Title
        {
            get { return ResourceManager.GetString("Sections_Title", Culture); }
        }

        /// <summary>
        /// Six entries whose names after the underscore are singular (Segment, SegmentHeader,
        /// Subsegment) while the prefix is plural, so the literal must be matched exactly.
        /// </summary>
        internal static string Segments_Segment
        {
            get { return ResourceManager.GetString("Segments_Segment", Culture); }
        }

        internal static string Segments_SegmentFooter
        {
            get { return ResourceManager.GetString("Segments_SegmentFooter", Culture); }
        }

        internal static string Segments_SegmentHeader
        {
            get { return ResourceManager.GetString("Segments_SegmentHeader", Culture); }
        }

        internal static string Segments_Subsegment
        {
            get { return ResourceManager.GetString("Segments_Subsegment", Culture); }
        }

        internal static string Segments_SubsegmentHeader
        {
            get { return ResourceManager.GetString("Segments_SubsegmentHeader", Culture); }
        }

        internal static string Segments_Title
        {
            get { return ResourceManager.GetString("Segments_Title", Culture); }
        }

        /// <summary>
        /// Eight shape names, then Shapes_Shapes and Shapes_Title; the order is ordinal key order,
        /// not any order of use.
        /// </summary>
        internal static string Shapes_Arc
        {
            get { return ResourceManager.GetString("Shapes_Arc", Culture); }
        }

        internal static string Shapes_Ellipse
        {
            get { return ResourceManager.GetString("Shapes_Ellipse", Culture); }
        }

        internal static string Shapes_Line
        {
            get { return ResourceManager.GetString("Shapes_Line", Culture); }
        }

        internal static string Shapes_Path
        {
            get { return ResourceManager.GetString("Shapes_Path", Culture); }
        }

        internal static string Shapes_Pie
        {
            get { return ResourceManager.GetString("Shapes_Pie", Culture); }
        }

        internal static string Shapes_Polygon
        {
            get { return ResourceManager.GetString("Shapes_Polygon", Culture); }
        }

        internal static string Shapes_Polyline
        {
            get { return ResourceManager.GetString("Shapes_Polyline", Culture); }
        }

        internal static string Shapes_Rectangle
        {
            get { return ResourceManager.GetString("Shapes_Rectangle", Culture); }
        }

        internal static string Shapes_Shapes
        {
            get { return ResourceManager.GetString("Shapes_Shapes", Culture); }
        }

        internal static string Shapes_Title
        {
            get { return ResourceManager.GetString("Shapes_Title", Culture); }
        }

        /// <summary>
        /// Shared_Cell and Grid_Cell, Shared_Row and Grid_Row, and Shared_ListItem and
        /// LightweightElements_ListItem are separate entries; editing one of a pair leaves the
        /// other's text as it was.
        /// </summary>
        internal static string Shared_Cell
        {
            get { return ResourceManager.GetString("Shared_Cell", Culture); }
        }

        /// <summary>
        /// Currency text here comes from the resource lookup for Culture, not from
        /// CultureInfo.NumberFormat, so it follows the resolved resx rather than the
        /// number-formatting settings.
        /// </summary>
        internal static string Shared_CurrencyString
        {
            get { return ResourceManager.GetString("Shared_CurrencyString", Culture); }
        }

        internal static string Shared_CurrencySymbol
        {
            get { return ResourceManager.GetString("Shared_CurrencySymbol", Culture); }
        }

        internal static string Shared_ExtraTextLine
        {
            get { return ResourceManager.GetString("Shared_ExtraTextLine", Culture); }
        }

        internal static string Shared_FontName
        {
            get { return ResourceManager.GetString("Shared_FontName", Culture); }
        }

        internal static string Shared_Image
        {
            get { return ResourceManager.GetString("Shared_Image", Culture); }
        }

        internal static string Shared_Item
        {
            get { return ResourceManager.GetString("Shared_Item", Culture); }
        }

        internal static string Shared_ListItem
        {
            get { return ResourceManager.GetString("Shared_ListItem", Culture); }
        }

        internal static string Shared_LoremIpsum1
        {
            get { return ResourceManager.GetString("Shared_LoremIpsum1", Culture); }
        }

        internal static string Shared_LoremIpsum2
        {
            get { return ResourceManager.GetString("Shared_LoremIpsum2", Culture); }
        }

        internal static string Shared_Row
        {
            get { return ResourceManager.GetString("Shared_Row", Culture); }
        }

        internal static string Shared_SublistItem
        {
            get { return ResourceManager.GetString("Shared_SublistItem", Culture); }
        }

        /// <summary>
        /// Seven entries; Signature_ErrorTitle and Signature_ErrorText are read separately, so a
        /// culture that lacks only one of them falls back for that one alone.
        /// </summary>
        internal static string Signature_Agree
        {
            get { return ResourceManager.GetString("Signature_Agree", Culture); }
        }

        internal static string Signature_ErrorText
        {
            get { return ResourceManager.GetString("Signature_ErrorText", Culture); }
        }

        internal static string Signature_ErrorTitle
        {
            get { return ResourceManager.GetString("Signature_ErrorTitle", Culture); }
        }

        internal static string Signature_Phone
        {
            get { return ResourceManager.GetString("Signature_Phone", Culture); }
        }

        internal static string Signature_Signed
        {
            get { return ResourceManager.GetString("Signature_Signed", Culture); }
        }

        internal static string Signature_Title
        {
            get { return ResourceManager.GetString("Signature_Title", Culture); }
        }

        internal static string Signature_USA
        {
            get { return ResourceManager.GetString("Signature_USA", Culture); }
        }

        /// <summary>
        /// Site_Angle, Site_Left and Site_Top are strings like the rest; this class parses no
        /// numbers from them.
        /// </summary>
        internal static string Site_Angle
        {
            get { return ResourceManager.GetString("Site_Angle", Culture); }
        }

        internal static string Site_Left
        {
            get { return ResourceManager.GetString("Site_Left", Culture); }
        }

        internal static string Site_Site
        {
            get { return ResourceManager.GetString("Site_Site", Culture); }
        }

        internal static string Site_Title
        {
            get { return ResourceManager.GetString("Site_Title", Culture); }
        }

        internal static string Site_Top
        {
            get { return ResourceManager.GetString("Site_Top", Culture); }
        }

        internal static string Table_Table
        {
            get { return ResourceManager.GetString("Table_Table", Culture); }
        }

        internal static string Table_TableDivider
        {
            get { return ResourceManager.GetString("Table_TableDivider", Culture); }
        }

        internal static string Table_TableFooter
        {
            get { return ResourceManager.GetString("Table_TableFooter", Culture); }
        }

        internal static string Table_TableHeader
        {
            get { return ResourceManager.GetString("Table_TableHeader", Culture); }
        }

        internal static string Table_Title
        {
            get { return ResourceManager.GetString("Table_Title", Culture); }
        }

        /// <summary>
        /// Nine entries; four of them name alignments (Centered, Justified, LeftAligned,
        /// RightAligned), each under its own key.
        /// </summary>
        internal static string Text_Centered
        {
            get { return ResourceManager.GetString("Text_Centered", Culture); }
        }

        internal static string Text_DropCap
        {
            get { return ResourceManager.GetString("Text_DropCap", Culture); }
        }

        internal static string Text_InlineImage
        {
            get { return ResourceManager.GetString("Text_InlineImage", Culture); }
        }

        internal static string Text_Justified
        {
            get { return ResourceManager.GetString("Text_Justified", Culture); }
        }

        internal static string Text_LeftAligned
        {
            get { return ResourceManager.GetString("Text_LeftAligned", Culture); }
        }

        internal static string Text_MultipleStyles
        {
            get { return ResourceManager.GetString("Text_MultipleStyles", Culture); }
        }

        internal static string Text_RightAligned
        {
            get { return ResourceManager.GetString("Text_RightAligned", Culture); }
        }

        internal static string Text_Title
        {
            get { return ResourceManager.GetString("Text_Title", Culture); }
        }

        internal static string Text_WrappedImage
        {
            get { return ResourceManager.GetString("Text_WrappedImage", Culture); }
        }

        /// <summary>
        /// One of five prefixes with only a _Title entry, along with FileBuffer_, Images_,
        /// Patterns_ and Printing_.
        /// </summary>
        internal static string Thumbnails_Title
        {
            get { return ResourceManager.GetString("Thumbnails_Title", Culture); }
        }

        /// <summary>
        /// Tree_Tree comes after Tree_Title because r sorts after i; a new Tree_ key keeps its
        /// place by the same ordinal rule.
        /// </summary>
        internal static string Tree_Child
        {
            get { return ResourceManager.GetString("Tree_Child", Culture); }
        }

        internal static string Tree_Root
        {
            get { return ResourceManager.GetString("Tree_Root", Culture); }
        }

        internal static string Tree_Title
        {
            get { return ResourceManager.GetString("Tree_Title", Culture); }
        }

        internal static string Tree_Tree
        {
            get { return ResourceManager.GetString("Tree_Tree", Culture); }
        }

        internal static string ViewerPreferences_Description
        {
            get { return ResourceManager.GetString("ViewerPreferences_Description", Culture); }
        }

        /// <summary>
        /// Last in ordinal key order; a key that sorts after ViewerPreferences_Title would go below
        /// this property.
        /// </summary>
        internal static string ViewerPreferences_Title
        {
            get { return ResourceManager.GetString("ViewerPreferences_Title", Culture); }
        }
    }
}
