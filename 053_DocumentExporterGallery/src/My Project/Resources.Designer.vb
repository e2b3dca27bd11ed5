Namespace My.Resources
    ''' <summary>The part's strongly typed resources: the strings of Resources.resx.</summary>
    Friend Module Resources
        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend Property Culture() As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property Attachments_Content() As String
            Get
                Return ResourceManager.GetString("Attachments_Content", Culture)
            End Get
        End Property

        Friend ReadOnly Property Attachments_Description() As String
            Get
                Return ResourceManager.GetString("Attachments_Description", Culture)
            End Get
        End Property

        Friend ReadOnly Property Attachments_Title() As String
            Get
                Return ResourceManager.GetString("Attachments_Title", Culture)
            End Get
        End Property

        Friend ReadOnly Property Bands_Band() As String
            Get
                Return ResourceManager.GetString("Bands_Band", Culture)
            End Get
        End Property

        Friend ReadOnly Property Bands_BandDivider() As String
            Get
                Return ResourceManager.GetString("Bands_BandDivider", Culture)
            End Get
        End Property

        Friend ReadOnly Property Bands_BandFooter() As String
            Get
                Return ResourceManager.GetString("Bands_BandFooter", Culture)
            End Get
        End Property

        Friend ReadOnly Property Bands_BandHeader() As String
            Get
                Return ResourceManager.GetString("Bands_BandHeader", Culture)
            End Get
        End Property

        Friend ReadOnly Property Bands_Title() As String
            Get
                Return ResourceManager.GetString("Bands_Title", Culture)
            End Get
        End Property

        Friend ReadOnly Property Callback_FileUrl() As String
            Get
                Return ResourceManager.GetString("Callback_FileUrl", Culture)
            End Get
        End Property

        Friend ReadOnly Property Callback_Title() As String
            Get
                Return ResourceManager.GetString("Callback_Title", Culture)
            End Get
        End Property

        Friend ReadOnly Property Canvas_GoToPage2() As String
            Get
                Return ResourceManager.GetString("Canvas_GoToPage2", Culture)
            End Get
        End Property

        Friend ReadOnly Property Canvas_Title() As String
            Get
                Return ResourceManager.GetString("Canvas_Title", Culture)
            End Get
        End Property

        Friend ReadOnly Property Condition_Condition() As String
            Get
                Return ResourceManager.GetString("Condition_Condition", Culture)
            End Get
        End Property

        Friend ReadOnly Property Condition_DoesFit() As String
            Get
                Return ResourceManager.GetString("Condition_DoesFit", Culture)
            End Get
        End Property

        Friend ReadOnly Property Condition_DoesNotFit() As String
            Get
                Return ResourceManager.GetString("Condition_DoesNotFit", Culture)
            End Get
        End Property

        Friend ReadOnly Property Condition_Title() As String
            Get
                Return ResourceManager.GetString("Condition_Title", Culture)
            End Get
        End Property

        Friend ReadOnly Property Container_FileUrl() As String
            Get
                Return ResourceManager.GetString("Container_FileUrl", Culture)
            End Get
        End Property

        Friend ReadOnly Property Container_Title() As String
            Get
                Return ResourceManager.GetString("Container_Title", Culture)
            End Get
        End Property

        Friend ReadOnly Property Converters_HTMLUrl() As String
            Get
                Return ResourceManager.GetString("Converters_HTMLUrl", Culture)
            End Get
        End Property

        Friend ReadOnly Property Converters_RTFUrl() As String
            Get
                Return ResourceManager.GetString("Converters_RTFUrl", Culture)
            End Get
        End Property

        Friend ReadOnly Property Converters_TXTUrl() As String
            Get
                Return ResourceManager.GetString("Converters_TXTUrl", Culture)
            End Get
        End Property

        Friend ReadOnly Property Converters_Title() As String
            Get
                Return ResourceManager.GetString("Converters_Title", Culture)
            End Get
        End Property

        Friend ReadOnly Property CustomProperties_Description() As String
            Get
                Return ResourceManager.GetString("CustomProperties_Description", Culture)
            End Get
        End Property

        Friend ReadOnly Property CustomProperties_Title() As String
            Get
                Return ResourceManager.GetString("CustomProperties_Title", Culture)
            End Get
        End Property

        Friend ReadOnly Property FileBuffer_Title() As String
            Get
                Return ResourceManager.GetString("FileBuffer_Title", Culture)
            End Get
        End Property

        Friend ReadOnly Property Flow_ByColumns() As String
            Get
                Return ResourceManager.GetString("Flow_ByColumns", Culture)
            End Get
        End Property

        Friend ReadOnly Property Flow_ByRows() As String
            Get
                Return ResourceManager.GetString("Flow_ByRows", Culture)
            End Get
        End Property

        Friend ReadOnly Property Flow_Title() As String
            Get
                Return ResourceManager.GetString("Flow_Title", Culture)
            End Get
        End Property

        Friend ReadOnly Property FontEmbedding_ContentDescription() As String
            Get
                Return ResourceManager.GetString("FontEmbedding_ContentDescription", Culture)
            End Get
        End Property

        Friend ReadOnly Property FontEmbedding_ContentHeader() As String
            Get
                Return ResourceManager.GetString("FontEmbedding_ContentHeader", Culture)
            End Get
        End Property

        Friend ReadOnly Property FontEmbedding_Title() As String
            Get
                Return ResourceManager.GetString("FontEmbedding_Title", Culture)
            End Get
        End Property

        Friend ReadOnly Property Grid_Cell() As String
            Get
                Return ResourceManager.GetString("Grid_Cell", Culture)
            End Get
        End Property

        Friend ReadOnly Property Grid_Content() As String
            Get
                Return ResourceManager.GetString("Grid_Content", Culture)
            End Get
        End Property

        Friend ReadOnly Property Grid_Grid() As String
            Get
                Return ResourceManager.GetString("Grid_Grid", Culture)
            End Get
        End Property

        Friend ReadOnly Property Grid_GridDivider() As String
            Get
                Return ResourceManager.GetString("Grid_GridDivider", Culture)
            End Get
        End Property

        Friend ReadOnly Property Grid_GridFooter() As String
            Get
                Return ResourceManager.GetString("Grid_GridFooter", Culture)
            End Get
        End Property

        Friend ReadOnly Property Grid_GridHeader() As String
            Get
                Return ResourceManager.GetString("Grid_GridHeader", Culture)
            End Get
        End Property

        Friend ReadOnly Property Grid_Row() As String
            Get
                Return ResourceManager.GetString("Grid_Row", Culture)
            End Get
        End Property

        Friend ReadOnly Property Grid_Title() As String
            Get
                Return ResourceManager.GetString("Grid_Title", Culture)
            End Get
        End Property

        Friend ReadOnly Property Grouping_Horizontal() As String
            Get
                Return ResourceManager.GetString("Grouping_Horizontal", Culture)
            End Get
        End Property

        Friend ReadOnly Property Grouping_Title() As String
            Get
                Return ResourceManager.GetString("Grouping_Title", Culture)
            End Get
        End Property

        Friend ReadOnly Property Grouping_Vertical() As String
            Get
                Return ResourceManager.GetString("Grouping_Vertical", Culture)
            End Get
        End Property

        Friend ReadOnly Property Hyperlinks_Hyperlinks() As String
            Get
                Return ResourceManager.GetString("Hyperlinks_Hyperlinks", Culture)
            End Get
        End Property

        Friend ReadOnly Property Hyperlinks_NextLink() As String
            Get
                Return ResourceManager.GetString("Hyperlinks_NextLink", Culture)
            End Get
        End Property

        Friend ReadOnly Property Hyperlinks_PreviousLink() As String
            Get
                Return ResourceManager.GetString("Hyperlinks_PreviousLink", Culture)
            End Get
        End Property

        Friend ReadOnly Property Hyperlinks_Title() As String
            Get
                Return ResourceManager.GetString("Hyperlinks_Title", Culture)
            End Get
        End Property

        Friend ReadOnly Property Hyperlinks_WebsiteLink() As String
            Get
                Return ResourceManager.GetString("Hyperlinks_WebsiteLink", Culture)
            End Get
        End Property

        Friend ReadOnly Property Hyperlinks_WebsiteLinkURL() As String
            Get
                Return ResourceManager.GetString("Hyperlinks_WebsiteLinkURL", Culture)
            End Get
        End Property

        Friend ReadOnly Property Images_Title() As String
            Get
                Return ResourceManager.GetString("Images_Title", Culture)
            End Get
        End Property

        Friend ReadOnly Property Invoice_Address() As String
            Get
                Return ResourceManager.GetString("Invoice_Address", Culture)
            End Get
        End Property

        Friend ReadOnly Property Invoice_BillTo() As String
            Get
                Return ResourceManager.GetString("Invoice_BillTo", Culture)
            End Get
        End Property

        Friend ReadOnly Property Invoice_City() As String
            Get
                Return ResourceManager.GetString("Invoice_City", Culture)
            End Get
        End Property

        Friend ReadOnly Property Invoice_CompanyAddress() As String
            Get
                Return ResourceManager.GetString("Invoice_CompanyAddress", Culture)
            End Get
        End Property

        Friend ReadOnly Property Invoice_CompanyName() As String
            Get
                Return ResourceManager.GetString("Invoice_CompanyName", Culture)
            End Get
        End Property

        Friend ReadOnly Property Invoice_ContactInfo() As String
            Get
                Return ResourceManager.GetString("Invoice_ContactInfo", Culture)
            End Get
        End Property

        Friend ReadOnly Property Invoice_Country() As String
            Get
                Return ResourceManager.GetString("Invoice_Country", Culture)
            End Get
        End Property

        Friend ReadOnly Property Invoice_Email() As String
            Get
                Return ResourceManager.GetString("Invoice_Email", Culture)
            End Get
        End Property

        Friend ReadOnly Property Invoice_Fax() As String
            Get
                Return ResourceManager.GetString("Invoice_Fax", Culture)
            End Get
        End Property

        Friend ReadOnly Property Invoice_Name() As String
            Get
                Return ResourceManager.GetString("Invoice_Name", Culture)
            End Get
        End Property

        Friend ReadOnly Property Invoice_Phone() As String
            Get
                Return ResourceManager.GetString("Invoice_Phone", Culture)
            End Get
        End Property

        Friend ReadOnly Property Invoice_Quantity() As String
            Get
                Return ResourceManager.GetString("Invoice_Quantity", Culture)
            End Get
        End Property

        Friend ReadOnly Property Invoice_ShipTo() As String
            Get
                Return ResourceManager.GetString("Invoice_ShipTo", Culture)
            End Get
        End Property

        Friend ReadOnly Property Invoice_Title() As String
            Get
                Return ResourceManager.GetString("Invoice_Title", Culture)
            End Get
        End Property

        Friend ReadOnly Property Invoice_TitleLiteral() As String
            Get
                Return ResourceManager.GetString("Invoice_TitleLiteral", Culture)
            End Get
        End Property

        Friend ReadOnly Property Invoice_Total() As String
            Get
                Return ResourceManager.GetString("Invoice_Total", Culture)
            End Get
        End Property

        Friend ReadOnly Property Invoice_TotalPrice() As String
            Get
                Return ResourceManager.GetString("Invoice_TotalPrice", Culture)
            End Get
        End Property

        Friend ReadOnly Property Invoice_UnitPrice() As String
            Get
                Return ResourceManager.GetString("Invoice_UnitPrice", Culture)
            End Get
        End Property

        Friend ReadOnly Property Invoice_Web() As String
            Get
                Return ResourceManager.GetString("Invoice_Web", Culture)
            End Get
        End Property

        Friend ReadOnly Property LightweightElements_DividerText() As String
            Get
                Return ResourceManager.GetString("LightweightElements_DividerText", Culture)
            End Get
        End Property

        Friend ReadOnly Property LightweightElements_ListItem() As String
            Get
                Return ResourceManager.GetString("LightweightElements_ListItem", Culture)
            End Get
        End Property

        Friend ReadOnly Property LightweightElements_QuickImage() As String
            Get
                Return ResourceManager.GetString("LightweightElements_QuickImage", Culture)
            End Get
        End Property

        Friend ReadOnly Property LightweightElements_QuickList() As String
            Get
                Return ResourceManager.GetString("LightweightElements_QuickList", Culture)
            End Get
        End Property

        Friend ReadOnly Property LightweightElements_QuickTable() As String
            Get
                Return ResourceManager.GetString("LightweightElements_QuickTable", Culture)
            End Get
        End Property

        Friend ReadOnly Property LightweightElements_Title() As String
            Get
                Return ResourceManager.GetString("LightweightElements_Title", Culture)
            End Get
        End Property

        Friend ReadOnly Property List_List() As String
            Get
                Return ResourceManager.GetString("List_List", Culture)
            End Get
        End Property

        Friend ReadOnly Property List_Title() As String
            Get
                Return ResourceManager.GetString("List_Title", Culture)
            End Get
        End Property

        Friend ReadOnly Property LocalFonts_Description() As String
            Get
                Return ResourceManager.GetString("LocalFonts_Description", Culture)
            End Get
        End Property

        Friend ReadOnly Property LocalFonts_Title() As String
            Get
                Return ResourceManager.GetString("LocalFonts_Title", Culture)
            End Get
        End Property

        Friend ReadOnly Property MetafileImage_Metafile() As String
            Get
                Return ResourceManager.GetString("MetafileImage_Metafile", Culture)
            End Get
        End Property

        Friend ReadOnly Property MetafileImage_Title() As String
            Get
                Return ResourceManager.GetString("MetafileImage_Title", Culture)
            End Get
        End Property

        Friend ReadOnly Property Pattern_Child() As String
            Get
                Return ResourceManager.GetString("Pattern_Child", Culture)
            End Get
        End Property

        Friend ReadOnly Property Pattern_FlowPattern() As String
            Get
                Return ResourceManager.GetString("Pattern_FlowPattern", Culture)
            End Get
        End Property

        Friend ReadOnly Property Pattern_GridPattern() As String
            Get
                Return ResourceManager.GetString("Pattern_GridPattern", Culture)
            End Get
        End Property

        Friend ReadOnly Property Pattern_ListPattern() As String
            Get
                Return ResourceManager.GetString("Pattern_ListPattern", Culture)
            End Get
        End Property

        Friend ReadOnly Property Pattern_RootNode() As String
            Get
                Return ResourceManager.GetString("Pattern_RootNode", Culture)
            End Get
        End Property

        Friend ReadOnly Property Pattern_TablePattern() As String
            Get
                Return ResourceManager.GetString("Pattern_TablePattern", Culture)
            End Get
        End Property

        Friend ReadOnly Property Pattern_TextPattern() As String
            Get
                Return ResourceManager.GetString("Pattern_TextPattern", Culture)
            End Get
        End Property

        Friend ReadOnly Property Pattern_TreePattern() As String
            Get
                Return ResourceManager.GetString("Pattern_TreePattern", Culture)
            End Get
        End Property

        Friend ReadOnly Property Patterns_Title() As String
            Get
                Return ResourceManager.GetString("Patterns_Title", Culture)
            End Get
        End Property

        Friend ReadOnly Property Printing_Title() As String
            Get
                Return ResourceManager.GetString("Printing_Title", Culture)
            End Get
        End Property

        Friend ReadOnly Property RichContent_Content1() As String
            Get
                Return ResourceManager.GetString("RichContent_Content1", Culture)
            End Get
        End Property

        Friend ReadOnly Property RichContent_Content2() As String
            Get
                Return ResourceManager.GetString("RichContent_Content2", Culture)
            End Get
        End Property

        Friend ReadOnly Property RichContent_Title() As String
            Get
                Return ResourceManager.GetString("RichContent_Title", Culture)
            End Get
        End Property

        Friend ReadOnly Property Rotator_RotatedText() As String
            Get
                Return ResourceManager.GetString("Rotator_RotatedText", Culture)
            End Get
        End Property

        Friend ReadOnly Property Rotator_Rotator() As String
            Get
                Return ResourceManager.GetString("Rotator_Rotator", Culture)
            End Get
        End Property

        Friend ReadOnly Property Rotator_Title() As String
            Get
                Return ResourceManager.GetString("Rotator_Title", Culture)
            End Get
        End Property

        Friend ReadOnly Property RuledLine_Description() As String
            Get
                Return ResourceManager.GetString("RuledLine_Description", Culture)
            End Get
        End Property

        Friend ReadOnly Property RuledLine_Title() As String
            Get
                Return ResourceManager.GetString("RuledLine_Title", Culture)
            End Get
        End Property

        Friend ReadOnly Property Sections_Decoration() As String
            Get
                Return ResourceManager.GetString("Sections_Decoration", Culture)
            End Get
        End Property

        Friend ReadOnly Property Sections_Footer() As String
            Get
                Return ResourceManager.GetString("Sections_Footer", Culture)
            End Get
        End Property

        Friend ReadOnly Property Sections_Header() As String
            Get
                Return ResourceManager.GetString("Sections_Header", Culture)
            End Get
        End Property

        Friend ReadOnly Property Sections_Heading() As String
            Get
                Return ResourceManager.GetString("Sections_Heading", Culture)
            End Get
        End Property

        Friend ReadOnly Property Sections_Index() As String
            Get
                Return ResourceManager.GetString("Sections_Index", Culture)
            End Get
        End Property

        Friend ReadOnly Property Sections_IndexTargets() As String
            Get
                Return ResourceManager.GetString("Sections_IndexTargets", Culture)
            End Get
        End Property

        Friend ReadOnly Property Sections_Page() As String
            Get
                Return ResourceManager.GetString("Sections_Page", Culture)
            End Get
        End Property

        Friend ReadOnly Property Sections_PagingTemplate() As String
            Get
                Return ResourceManager.GetString("Sections_PagingTemplate", Culture)
            End Get
        End Property

        Friend ReadOnly Property Sections_StandAlonePage() As String
            Get
                Return ResourceManager.GetString("Sections_StandAlonePage", Culture)
            End Get
        End Property

        Friend ReadOnly Property Sections_Stationery() As String
            Get
                Return ResourceManager.GetString("Sections_Stationery", Culture)
            End Get
        End Property

        Friend ReadOnly Property Sections_StyledText1() As String
            Get
                Return ResourceManager.GetString("Sections_StyledText1", Culture)
            End Get
        End Property

        Friend ReadOnly Property Sections_StyledText2() As String
            Get
                Return ResourceManager.GetString("Sections_StyledText2", Culture)
            End Get
        End Property

        Friend ReadOnly Property Sections_StyledText3() As String
            Get
                Return ResourceManager.GetString("Sections_StyledText3", Culture)
            End Get
        End Property

        Friend ReadOnly Property Sections_TableOfContents() As String
            Get
                Return ResourceManager.GetString("Sections_TableOfContents", Culture)
            End Get
        End Property

        Friend ReadOnly Property Sections_Target() As String
            Get
                Return ResourceManager.GetString("Sections_Target", Culture)
            End Get
        End Property

        Friend ReadOnly Property Sections_Title() As String
            Get
                Return ResourceManager.GetString("Sections_Title", Culture)
            End Get
        End Property

        Friend ReadOnly Property Segments_Segment() As String
            Get
                Return ResourceManager.GetString("Segments_Segment", Culture)
            End Get
        End Property

        Friend ReadOnly Property Segments_SegmentFooter() As String
            Get
                Return ResourceManager.GetString("Segments_SegmentFooter", Culture)
            End Get
        End Property

        Friend ReadOnly Property Segments_SegmentHeader() As String
            Get
                Return ResourceManager.GetString("Segments_SegmentHeader", Culture)
            End Get
        End Property

        Friend ReadOnly Property Segments_Subsegment() As String
            Get
                Return ResourceManager.GetString("Segments_Subsegment", Culture)
            End Get
        End Property

        Friend ReadOnly Property Segments_SubsegmentHeader() As String
            Get
                Return ResourceManager.GetString("Segments_SubsegmentHeader", Culture)
            End Get
        End Property

        Friend ReadOnly Property Segments_Title() As String
            Get
                Return ResourceManager.GetString("Segments_Title", Culture)
            End Get
        End Property

        Friend ReadOnly Property Shapes_Arc() As String
            Get
                Return ResourceManager.GetString("Shapes_Arc", Culture)
            End Get
        End Property

        Friend ReadOnly Property Shapes_Ellipse() As String
            Get
                Return ResourceManager.GetString("Shapes_Ellipse", Culture)
            End Get
        End Property

        Friend ReadOnly Property Shapes_Line() As String
            Get
                Return ResourceManager.GetString("Shapes_Line", Culture)
            End Get
        End Property

        Friend ReadOnly Property Shapes_Path() As String
            Get
                Return ResourceManager.GetString("Shapes_Path", Culture)
            End Get
        End Property

        Friend ReadOnly Property Shapes_Pie() As String
            Get
                Return ResourceManager.GetString("Shapes_Pie", Culture)
            End Get
        End Property

        Friend ReadOnly Property Shapes_Polygon() As String
            Get
                Return ResourceManager.GetString("Shapes_Polygon", Culture)
            End Get
        End Property

        Friend ReadOnly Property Shapes_Polyline() As String
            Get
                Return ResourceManager.GetString("Shapes_Polyline", Culture)
            End Get
        End Property

        Friend ReadOnly Property Shapes_Rectangle() As String
            Get
                Return ResourceManager.GetString("Shapes_Rectangle", Culture)
            End Get
        End Property

        Friend ReadOnly Property Shapes_Shapes() As String
            Get
                Return ResourceManager.GetString("Shapes_Shapes", Culture)
            End Get
        End Property

        Friend ReadOnly Property Shapes_Title() As String
            Get
                Return ResourceManager.GetString("Shapes_Title", Culture)
            End Get
        End Property

        Friend ReadOnly Property Shared_Cell() As String
            Get
                Return ResourceManager.GetString("Shared_Cell", Culture)
            End Get
        End Property

        Friend ReadOnly Property Shared_CurrencyString() As String
            Get
                Return ResourceManager.GetString("Shared_CurrencyString", Culture)
            End Get
        End Property

        Friend ReadOnly Property Shared_CurrencySymbol() As String
            Get
                Return ResourceManager.GetString("Shared_CurrencySymbol", Culture)
            End Get
        End Property

        Friend ReadOnly Property Shared_ExtraTextLine() As String
            Get
                Return ResourceManager.GetString("Shared_ExtraTextLine", Culture)
            End Get
        End Property

        Friend ReadOnly Property Shared_FontName() As String
            Get
                Return ResourceManager.GetString("Shared_FontName", Culture)
            End Get
        End Property

        Friend ReadOnly Property Shared_Image() As String
            Get
                Return ResourceManager.GetString("Shared_Image", Culture)
            End Get
        End Property

        Friend ReadOnly Property Shared_Item() As String
            Get
                Return ResourceManager.GetString("Shared_Item", Culture)
            End Get
        End Property

        Friend ReadOnly Property Shared_ListItem() As String
            Get
                Return ResourceManager.GetString("Shared_ListItem", Culture)
            End Get
        End Property

        Friend ReadOnly Property Shared_LoremIpsum1() As String
            Get
                Return ResourceManager.GetString("Shared_LoremIpsum1", Culture)
            End Get
        End Property

        Friend ReadOnly Property Shared_LoremIpsum2() As String
            Get
                Return ResourceManager.GetString("Shared_LoremIpsum2", Culture)
            End Get
        End Property

        Friend ReadOnly Property Shared_Row() As String
            Get
                Return ResourceManager.GetString("Shared_Row", Culture)
            End Get
        End Property

        Friend ReadOnly Property Shared_SublistItem() As String
            Get
                Return ResourceManager.GetString("Shared_SublistItem", Culture)
            End Get
        End Property

        Friend ReadOnly Property Signature_Agree() As String
            Get
                Return ResourceManager.GetString("Signature_Agree", Culture)
            End Get
        End Property

        Friend ReadOnly Property Signature_ErrorText() As String
            Get
                Return ResourceManager.GetString("Signature_ErrorText", Culture)
            End Get
        End Property

        Friend ReadOnly Property Signature_ErrorTitle() As String
            Get
                Return ResourceManager.GetString("Signature_ErrorTitle", Culture)
            End Get
        End Property

        Friend ReadOnly Property Signature_Phone() As String
            Get
                Return ResourceManager.GetString("Signature_Phone", Culture)
            End Get
        End Property

        Friend ReadOnly Property Signature_Signed() As String
            Get
                Return ResourceManager.GetString("Signature_Signed", Culture)
            End Get
        End Property

        Friend ReadOnly Property Signature_Title() As String
            Get
                Return ResourceManager.GetString("Signature_Title", Culture)
            End Get
        End Property

        Friend ReadOnly Property Signature_USA() As String
            Get
                Return ResourceManager.GetString("Signature_USA", Culture)
            End Get
        End Property

        Friend ReadOnly Property Site_Angle() As String
            Get
                Return ResourceManager.GetString("Site_Angle", Culture)
            End Get
        End Property

        Friend ReadOnly Property Site_Left() As String
            Get
                Return ResourceManager.GetString("Site_Left", Culture)
            End Get
        End Property

        Friend ReadOnly Property Site_Site() As String
            Get
                Return ResourceManager.GetString("Site_Site", Culture)
            End Get
        End Property

        Friend ReadOnly Property Site_Title() As String
            Get
                Return ResourceManager.GetString("Site_Title", Culture)
            End Get
        End Property

        Friend ReadOnly Property Site_Top() As String
            Get
                Return ResourceManager.GetString("Site_Top", Culture)
            End Get
        End Property

        Friend ReadOnly Property Table_Table() As String
            Get
                Return ResourceManager.GetString("Table_Table", Culture)
            End Get
        End Property

        Friend ReadOnly Property Table_TableDivider() As String
            Get
                Return ResourceManager.GetString("Table_TableDivider", Culture)
            End Get
        End Property

        Friend ReadOnly Property Table_TableFooter() As String
            Get
                Return ResourceManager.GetString("Table_TableFooter", Culture)
            End Get
        End Property

        Friend ReadOnly Property Table_TableHeader() As String
            Get
                Return ResourceManager.GetString("Table_TableHeader", Culture)
            End Get
        End Property

        Friend ReadOnly Property Table_Title() As String
            Get
                Return ResourceManager.GetString("Table_Title", Culture)
            End Get
        End Property

        Friend ReadOnly Property Text_Centered() As String
            Get
                Return ResourceManager.GetString("Text_Centered", Culture)
            End Get
        End Property

        Friend ReadOnly Property Text_DropCap() As String
            Get
                Return ResourceManager.GetString("Text_DropCap", Culture)
            End Get
        End Property

        Friend ReadOnly Property Text_InlineImage() As String
            Get
                Return ResourceManager.GetString("Text_InlineImage", Culture)
            End Get
        End Property

        Friend ReadOnly Property Text_Justified() As String
            Get
                Return ResourceManager.GetString("Text_Justified", Culture)
            End Get
        End Property

        Friend ReadOnly Property Text_LeftAligned() As String
            Get
                Return ResourceManager.GetString("Text_LeftAligned", Culture)
            End Get
        End Property

        Friend ReadOnly Property Text_MultipleStyles() As String
            Get
                Return ResourceManager.GetString("Text_MultipleStyles", Culture)
            End Get
        End Property

        Friend ReadOnly Property Text_RightAligned() As String
            Get
                Return ResourceManager.GetString("Text_RightAligned", Culture)
            End Get
        End Property

        Friend ReadOnly Property Text_Title() As String
            Get
                Return ResourceManager.GetString("Text_Title", Culture)
            End Get
        End Property

        Friend ReadOnly Property Text_WrappedImage() As String
            Get
                Return ResourceManager.GetString("Text_WrappedImage", Culture)
            End Get
        End Property

        Friend ReadOnly Property Thumbnails_Title() As String
            Get
                Return ResourceManager.GetString("Thumbnails_Title", Culture)
            End Get
        End Property

        Friend ReadOnly Property Tree_Child() As String
            Get
                Return ResourceManager.GetString("Tree_Child", Culture)
            End Get
        End Property

        Friend ReadOnly Property Tree_Root() As String
            Get
                Return ResourceManager.GetString("Tree_Root", Culture)
            End Get
        End Property

        Friend ReadOnly Property Tree_Title() As String
            Get
                Return ResourceManager.GetString("Tree_Title", Culture)
            End Get
        End Property

        Friend ReadOnly Property Tree_Tree() As String
            Get
                Return ResourceManager.GetString("Tree_Tree", Culture)
            End Get
        End Property

        Friend ReadOnly Property ViewerPreferences_Description() As String
            Get
                Return ResourceManager.GetString("ViewerPreferences_Description", Culture)
            End Get
        End Property

        Friend ReadOnly Property ViewerPreferences_Title() As String
            Get
                Return ResourceManager.GetString("ViewerPreferences_Title", Culture)
            End Get
        End Property

    End Module
End Namespace
