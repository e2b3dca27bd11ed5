Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("SamplesExplorer.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property CustomColumnChooser_DeletingColumn() As String
            Get
                Return ResourceManager.GetString("CustomColumnChooser_DeletingColumn", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CustomColumnChooser_SelectColumn() As String
            Get
                Return ResourceManager.GetString("CustomColumnChooser_SelectColumn", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CustomColumnChooser_UnboundOnly() As String
            Get
                Return ResourceManager.GetString("CustomColumnChooser_UnboundOnly", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DataFilePath() As String
            Get
                Return ResourceManager.GetString("DataFilePath", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Frm51MiscFeatures_Description() As String
            Get
                Return ResourceManager.GetString("Frm51MiscFeatures_Description", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Frm51MiscFeatures_HeaderClicked() As String
            Get
                Return ResourceManager.GetString("Frm51MiscFeatures_HeaderClicked", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Frm51MiscFeatures_InvalidInput() As String
            Get
                Return ResourceManager.GetString("Frm51MiscFeatures_InvalidInput", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Frm51MiscFeatures_InvalidItemSelected() As String
            Get
                Return ResourceManager.GetString("Frm51MiscFeatures_InvalidItemSelected", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Frm51MiscFeatures_ItemNotInListFired() As String
            Get
                Return ResourceManager.GetString("Frm51MiscFeatures_ItemNotInListFired", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Frm51MiscFeatures_RowSelectorHeaderAppearance() As String
            Get
                Return ResourceManager.GetString("Frm51MiscFeatures_RowSelectorHeaderAppearance", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Frm51MiscFeatures_ValidInput() As String
            Get
                Return ResourceManager.GetString("Frm51MiscFeatures_ValidInput", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Frm51MiscFeatures_ValidItemSelected() As String
            Get
                Return ResourceManager.GetString("Frm51MiscFeatures_ValidItemSelected", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Frm52MiscFeatures_AutoFitExtend() As String
            Get
                Return ResourceManager.GetString("Frm52MiscFeatures_AutoFitExtend", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Frm52MiscFeatures_ButtonStyleProperty() As String
            Get
                Return ResourceManager.GetString("Frm52MiscFeatures_ButtonStyleProperty", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Frm52MiscFeatures_ColumnSpanResize() As String
            Get
                Return ResourceManager.GetString("Frm52MiscFeatures_ColumnSpanResize", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Frm52MiscFeatures_CustomIdentifier() As String
            Get
                Return ResourceManager.GetString("Frm52MiscFeatures_CustomIdentifier", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Frm52MiscFeatures_Description() As String
            Get
                Return ResourceManager.GetString("Frm52MiscFeatures_Description", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Frm52MiscFeatures_DoubleClickCell() As String
            Get
                Return ResourceManager.GetString("Frm52MiscFeatures_DoubleClickCell", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Frm52MiscFeatures_DoubleClickEvents() As String
            Get
                Return ResourceManager.GetString("Frm52MiscFeatures_DoubleClickEvents", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Frm52MiscFeatures_DoubleClickHeader() As String
            Get
                Return ResourceManager.GetString("Frm52MiscFeatures_DoubleClickHeader", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Frm52MiscFeatures_DoubleClickRow() As String
            Get
                Return ResourceManager.GetString("Frm52MiscFeatures_DoubleClickRow", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Frm52MiscFeatures_EditSelectText() As String
            Get
                Return ResourceManager.GetString("Frm52MiscFeatures_EditSelectText", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Frm52MiscFeatures_ExpansionOptions() As String
            Get
                Return ResourceManager.GetString("Frm52MiscFeatures_ExpansionOptions", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Frm52MiscFeatures_GroupByBreakBehavior() As String
            Get
                Return ResourceManager.GetString("Frm52MiscFeatures_GroupByBreakBehavior", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Frm52MiscFeatures_HideCaptionDesc() As String
            Get
                Return ResourceManager.GetString("Frm52MiscFeatures_HideCaptionDesc", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Frm52MiscFeatures_HideTheCaption() As String
            Get
                Return ResourceManager.GetString("Frm52MiscFeatures_HideTheCaption", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Frm52MiscFeatures_IndentationOptions() As String
            Get
                Return ResourceManager.GetString("Frm52MiscFeatures_IndentationOptions", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Frm52MiscFeatures_LogicalOperator() As String
            Get
                Return ResourceManager.GetString("Frm52MiscFeatures_LogicalOperator", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Frm52MiscFeatures_RowNumbers() As String
            Get
                Return ResourceManager.GetString("Frm52MiscFeatures_RowNumbers", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Frm52MiscFeatures_SelectorStyles() As String
            Get
                Return ResourceManager.GetString("Frm52MiscFeatures_SelectorStyles", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Frm52MiscFeatures_SpecialRowSeparator() As String
            Get
                Return ResourceManager.GetString("Frm52MiscFeatures_SpecialRowSeparator", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Frm52MiscFeatures_SpecialRowSeparatorAppearance() As String
            Get
                Return ResourceManager.GetString("Frm52MiscFeatures_SpecialRowSeparatorAppearance", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Frm52MiscFeatures_WrapHeaderText() As String
            Get
                Return ResourceManager.GetString("Frm52MiscFeatures_WrapHeaderText", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Frm53_HeaderRowSummaryTooltips_Description() As String
            Get
                Return ResourceManager.GetString("Frm53_HeaderRowSummaryTooltips_Description", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Frm53_HotTrackingAppearances_Description() As String
            Get
                Return ResourceManager.GetString("Frm53_HotTrackingAppearances_Description", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Frm53_HotTrackingAppearances_Description_Updated() As String
            Get
                Return ResourceManager.GetString("Frm53_HotTrackingAppearances_Description_Updated", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Frm53_NonRepeatingHeaders_Description() As String
            Get
                Return ResourceManager.GetString("Frm53_NonRepeatingHeaders_Description", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Frm53MiscFeatures_Description() As String
            Get
                Return ResourceManager.GetString("Frm53MiscFeatures_Description", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Frm53MiscFeatures_HotTrackCellAppearance() As String
            Get
                Return ResourceManager.GetString("Frm53MiscFeatures_HotTrackCellAppearance", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Frm53MiscFeatures_HotTrackGroupByRowAppearance() As String
            Get
                Return ResourceManager.GetString("Frm53MiscFeatures_HotTrackGroupByRowAppearance", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Frm53MiscFeatures_HotTrackHeaderAppearance() As String
            Get
                Return ResourceManager.GetString("Frm53MiscFeatures_HotTrackHeaderAppearance", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Frm53MiscFeatures_HotTrackRowAppearance() As String
            Get
                Return ResourceManager.GetString("Frm53MiscFeatures_HotTrackRowAppearance", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Frm53MiscFeatures_HotTrackRowCellAppearance() As String
            Get
                Return ResourceManager.GetString("Frm53MiscFeatures_HotTrackRowCellAppearance", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Frm53MiscFeatures_HotTrackRowSelectorAppearance() As String
            Get
                Return ResourceManager.GetString("Frm53MiscFeatures_HotTrackRowSelectorAppearance", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Frm53MiscFeatures_SumOfColumn() As String
            Get
                Return ResourceManager.GetString("Frm53MiscFeatures_SumOfColumn", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Frm53MiscFeatures_TooltipColumn() As String
            Get
                Return ResourceManager.GetString("Frm53MiscFeatures_TooltipColumn", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Frm53MiscFeatures_TooltipIndexRow() As String
            Get
                Return ResourceManager.GetString("Frm53MiscFeatures_TooltipIndexRow", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Frm92MiscFeatures_DefaultImages() As String
            Get
                Return ResourceManager.GetString("Frm92MiscFeatures_DefaultImages", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Frm92MiscFeatures_Description() As String
            Get
                Return ResourceManager.GetString("Frm92MiscFeatures_Description", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Frm92MiscFeatures_NoImages() As String
            Get
                Return ResourceManager.GetString("Frm92MiscFeatures_NoImages", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Frm92MiscFeatures_NoneUseColor() As String
            Get
                Return ResourceManager.GetString("Frm92MiscFeatures_NoneUseColor", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmAddRow_AddRowAppearance() As String
            Get
                Return ResourceManager.GetString("frmAddRow_AddRowAppearance", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmAddRow_PromptAppearance() As String
            Get
                Return ResourceManager.GetString("frmAddRow_PromptAppearance", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmAddRow_SeparatorAppearance() As String
            Get
                Return ResourceManager.GetString("frmAddRow_SeparatorAppearance", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmAddRow_TemplateAddRowAppearance() As String
            Get
                Return ResourceManager.GetString("frmAddRow_TemplateAddRowAppearance", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmAddRow_TemplateAddRowPrompt() As String
            Get
                Return ResourceManager.GetString("frmAddRow_TemplateAddRowPrompt", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmAppearancePicker_Properties() As String
            Get
                Return ResourceManager.GetString("frmAppearancePicker_Properties", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmAppearances_AppearanceHierarchy() As String
            Get
                Return ResourceManager.GetString("frmAppearances_AppearanceHierarchy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmAppearances_CellAppearances() As String
            Get
                Return ResourceManager.GetString("frmAppearances_CellAppearances", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmAppearances_ColumnCell() As String
            Get
                Return ResourceManager.GetString("frmAppearances_ColumnCell", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmAppearances_ColumnHeader() As String
            Get
                Return ResourceManager.GetString("frmAppearances_ColumnHeader", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmAppearances_ControlLevel() As String
            Get
                Return ResourceManager.GetString("frmAppearances_ControlLevel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmAppearances_Override() As String
            Get
                Return ResourceManager.GetString("frmAppearances_Override", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmAppearances_PreviewArea() As String
            Get
                Return ResourceManager.GetString("frmAppearances_PreviewArea", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmAppearances_RowAppearances() As String
            Get
                Return ResourceManager.GetString("frmAppearances_RowAppearances", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmAppearances_RowPreview() As String
            Get
                Return ResourceManager.GetString("frmAppearances_RowPreview", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmAsynchronousExporting_Description() As String
            Get
                Return ResourceManager.GetString("frmAsynchronousExporting_Description", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmCardView_GridCaption() As String
            Get
                Return ResourceManager.GetString("frmCardView_GridCaption", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmCardView_InvoiceNumber() As String
            Get
                Return ResourceManager.GetString("frmCardView_InvoiceNumber", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmCardView_PrintMessage() As String
            Get
                Return ResourceManager.GetString("frmCardView_PrintMessage", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmCardView_PrintTitle() As String
            Get
                Return ResourceManager.GetString("frmCardView_PrintTitle", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmCardView_ProductNumber() As String
            Get
                Return ResourceManager.GetString("frmCardView_ProductNumber", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmCardView_SettingForBand() As String
            Get
                Return ResourceManager.GetString("frmCardView_SettingForBand", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmCellValueList_Description() As String
            Get
                Return ResourceManager.GetString("frmCellValueList_Description", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmColumnChooser_Description() As String
            Get
                Return ResourceManager.GetString("frmColumnChooser_Description", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmColumnStyles_ButtonDescription() As String
            Get
                Return ResourceManager.GetString("frmColumnStyles_ButtonDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmColumnStyles_CheckBoxDescription() As String
            Get
                Return ResourceManager.GetString("frmColumnStyles_CheckBoxDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmColumnStyles_DateFormat() As String
            Get
                Return ResourceManager.GetString("frmColumnStyles_DateFormat", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmColumnStyles_DefaultDescription() As String
            Get
                Return ResourceManager.GetString("frmColumnStyles_DefaultDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmColumnStyles_Description() As String
            Get
                Return ResourceManager.GetString("frmColumnStyles_Description", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmColumnStyles_DescriptionLabel() As String
            Get
                Return ResourceManager.GetString("frmColumnStyles_DescriptionLabel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmColumnStyles_DropDownCalendarDescription() As String
            Get
                Return ResourceManager.GetString("frmColumnStyles_DropDownCalendarDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmColumnStyles_DropDownDescription() As String
            Get
                Return ResourceManager.GetString("frmColumnStyles_DropDownDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmColumnStyles_DropDownListDescription() As String
            Get
                Return ResourceManager.GetString("frmColumnStyles_DropDownListDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmColumnStyles_DropDownValidateDescription() As String
            Get
                Return ResourceManager.GetString("frmColumnStyles_DropDownValidateDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmColumnStyles_EditButtonDescription() As String
            Get
                Return ResourceManager.GetString("frmColumnStyles_EditButtonDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmColumnStyles_EditDescription() As String
            Get
                Return ResourceManager.GetString("frmColumnStyles_EditDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmColumnStyles_TriStateDescription() As String
            Get
                Return ResourceManager.GetString("frmColumnStyles_TriStateDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmColumnStyles_UltraDropDown() As String
            Get
                Return ResourceManager.GetString("frmColumnStyles_UltraDropDown", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmColumnStyles_UltraDropDownDescription() As String
            Get
                Return ResourceManager.GetString("frmColumnStyles_UltraDropDownDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmConditionalFormatting_ComplementCondition() As String
            Get
                Return ResourceManager.GetString("frmConditionalFormatting_ComplementCondition", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmConditionalFormatting_ConditionGroup() As String
            Get
                Return ResourceManager.GetString("frmConditionalFormatting_ConditionGroup", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmConditionalFormatting_Description() As String
            Get
                Return ResourceManager.GetString("frmConditionalFormatting_Description", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmConditionalFormatting_FormulaCondition() As String
            Get
                Return ResourceManager.GetString("frmConditionalFormatting_FormulaCondition", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmConditionalFormatting_NoActiveCell() As String
            Get
                Return ResourceManager.GetString("frmConditionalFormatting_NoActiveCell", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmConditionalFormatting_OperatorCondition() As String
            Get
                Return ResourceManager.GetString("frmConditionalFormatting_OperatorCondition", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmConditionalFormatting_TrueCondition() As String
            Get
                Return ResourceManager.GetString("frmConditionalFormatting_TrueCondition", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmConditionalFormatting_UserDefinedCondition() As String
            Get
                Return ResourceManager.GetString("frmConditionalFormatting_UserDefinedCondition", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmCutCopyPaste_Description() As String
            Get
                Return ResourceManager.GetString("frmCutCopyPaste_Description", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmCutCopyPaste_Error1() As String
            Get
                Return ResourceManager.GetString("frmCutCopyPaste_Error1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmCutCopyPaste_Error2() As String
            Get
                Return ResourceManager.GetString("frmCutCopyPaste_Error2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmCutCopyPaste_Error3() As String
            Get
                Return ResourceManager.GetString("frmCutCopyPaste_Error3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmDataErrorInfo_Average() As String
            Get
                Return ResourceManager.GetString("frmDataErrorInfo_Average", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmDataErrorInfo_CellAppearance() As String
            Get
                Return ResourceManager.GetString("frmDataErrorInfo_CellAppearance", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmDataErrorInfo_Description() As String
            Get
                Return ResourceManager.GetString("frmDataErrorInfo_Description", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmDataErrorInfo_GradeAbove100() As String
            Get
                Return ResourceManager.GetString("frmDataErrorInfo_GradeAbove100", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmDataErrorInfo_GradeBelow0() As String
            Get
                Return ResourceManager.GetString("frmDataErrorInfo_GradeBelow0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmDataErrorInfo_GradeEmpty() As String
            Get
                Return ResourceManager.GetString("frmDataErrorInfo_GradeEmpty", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmDataErrorInfo_InvalidGrade() As String
            Get
                Return ResourceManager.GetString("frmDataErrorInfo_InvalidGrade", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmDataErrorInfo_InvalidName() As String
            Get
                Return ResourceManager.GetString("frmDataErrorInfo_InvalidName", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmDataErrorInfo_InvalidNameGrade() As String
            Get
                Return ResourceManager.GetString("frmDataErrorInfo_InvalidNameGrade", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmDataErrorInfo_NameEmpty() As String
            Get
                Return ResourceManager.GetString("frmDataErrorInfo_NameEmpty", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmDataErrorInfo_NameNotLetters() As String
            Get
                Return ResourceManager.GetString("frmDataErrorInfo_NameNotLetters", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmDataErrorInfo_RowAppearance() As String
            Get
                Return ResourceManager.GetString("frmDataErrorInfo_RowAppearance", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmDataErrorInfo_RowSelectorAppearance() As String
            Get
                Return ResourceManager.GetString("frmDataErrorInfo_RowSelectorAppearance", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmDocumentExport_AfterGrid1() As String
            Get
                Return ResourceManager.GetString("frmDocumentExport_AfterGrid1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmDocumentExport_BeforeGrid1() As String
            Get
                Return ResourceManager.GetString("frmDocumentExport_BeforeGrid1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmDocumentExport_BeforeGrid2() As String
            Get
                Return ResourceManager.GetString("frmDocumentExport_BeforeGrid2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmDocumentExport_BeforeGrid3() As String
            Get
                Return ResourceManager.GetString("frmDocumentExport_BeforeGrid3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmDocumentExport_BeforeGrid4() As String
            Get
                Return ResourceManager.GetString("frmDocumentExport_BeforeGrid4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmDocumentExport_PageNumberTemplate() As String
            Get
                Return ResourceManager.GetString("frmDocumentExport_PageNumberTemplate", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmDocumentExport_PDFFiles() As String
            Get
                Return ResourceManager.GetString("frmDocumentExport_PDFFiles", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmDocumentExport_Preview() As String
            Get
                Return ResourceManager.GetString("frmDocumentExport_Preview", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmDocumentExport_Title() As String
            Get
                Return ResourceManager.GetString("frmDocumentExport_Title", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmDocumentExport_XMLFiles() As String
            Get
                Return ResourceManager.GetString("frmDocumentExport_XMLFiles", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmEmptyMessage_Description() As String
            Get
                Return ResourceManager.GetString("frmEmptyMessage_Description", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmEmptyMessage_NoDataSource() As String
            Get
                Return ResourceManager.GetString("frmEmptyMessage_NoDataSource", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmEmptyMessage_NoDataSourceMsg() As String
            Get
                Return ResourceManager.GetString("frmEmptyMessage_NoDataSourceMsg", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmEmptyMessage_NoRows() As String
            Get
                Return ResourceManager.GetString("frmEmptyMessage_NoRows", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmEmptyMessage_NoRowsMsg() As String
            Get
                Return ResourceManager.GetString("frmEmptyMessage_NoRowsMsg", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmEmptyMessage_NoVisibleRows() As String
            Get
                Return ResourceManager.GetString("frmEmptyMessage_NoVisibleRows", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmEmptyMessage_NoVisibleRowsMsg() As String
            Get
                Return ResourceManager.GetString("frmEmptyMessage_NoVisibleRowsMsg", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmEmptyRows_AltRowAppearance() As String
            Get
                Return ResourceManager.GetString("frmEmptyRows_AltRowAppearance", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmEmptyRows_AreaAppearance() As String
            Get
                Return ResourceManager.GetString("frmEmptyRows_AreaAppearance", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmEmptyRows_Description() As String
            Get
                Return ResourceManager.GetString("frmEmptyRows_Description", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmEmptyRows_RowAppearance() As String
            Get
                Return ResourceManager.GetString("frmEmptyRows_RowAppearance", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmEmptyRows_RowCellAppearance() As String
            Get
                Return ResourceManager.GetString("frmEmptyRows_RowCellAppearance", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmEmptyRows_RowSelectorAppearance() As String
            Get
                Return ResourceManager.GetString("frmEmptyRows_RowSelectorAppearance", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmExcelExport_ErrorMessage() As String
            Get
                Return ResourceManager.GetString("frmExcelExport_ErrorMessage", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmExcelExport_ErrorTitle() As String
            Get
                Return ResourceManager.GetString("frmExcelExport_ErrorTitle", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmExcelExport_ExportedRowsTime() As String
            Get
                Return ResourceManager.GetString("frmExcelExport_ExportedRowsTime", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmExcelExport_File() As String
            Get
                Return ResourceManager.GetString("frmExcelExport_File", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmExcelExport72_GrandTotal() As String
            Get
                Return ResourceManager.GetString("frmExcelExport72_GrandTotal", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmExcelExport72_Net() As String
            Get
                Return ResourceManager.GetString("frmExcelExport72_Net", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmExcelExport72_SalesTax() As String
            Get
                Return ResourceManager.GetString("frmExcelExport72_SalesTax", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmExcelFiltering_Description() As String
            Get
                Return ResourceManager.GetString("frmExcelFiltering_Description", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmExcelStyleFiltering_Active() As String
            Get
                Return ResourceManager.GetString("frmExcelStyleFiltering_Active", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmExcelStyleFiltering_Category() As String
            Get
                Return ResourceManager.GetString("frmExcelStyleFiltering_Category", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmExcelStyleFiltering_Description() As String
            Get
                Return ResourceManager.GetString("frmExcelStyleFiltering_Description", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmExcelStyleFiltering_Discontinued() As String
            Get
                Return ResourceManager.GetString("frmExcelStyleFiltering_Discontinued", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmExcelStyleFiltering_LeastExpensive() As String
            Get
                Return ResourceManager.GetString("frmExcelStyleFiltering_LeastExpensive", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmExcelStyleFiltering_Low() As String
            Get
                Return ResourceManager.GetString("frmExcelStyleFiltering_Low", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmExcelStyleFiltering_MostExpensive() As String
            Get
                Return ResourceManager.GetString("frmExcelStyleFiltering_MostExpensive", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmExcelStyleFiltering_Normal() As String
            Get
                Return ResourceManager.GetString("frmExcelStyleFiltering_Normal", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmExcelStyleFiltering_NotInStock() As String
            Get
                Return ResourceManager.GetString("frmExcelStyleFiltering_NotInStock", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmExcelStyleFiltering_ShowAll() As String
            Get
                Return ResourceManager.GetString("frmExcelStyleFiltering_ShowAll", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmExcelStyleFiltering_Surplus() As String
            Get
                Return ResourceManager.GetString("frmExcelStyleFiltering_Surplus", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmExternalFiltering_Description() As String
            Get
                Return ResourceManager.GetString("frmExternalFiltering_Description", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmExternalFiltering_GreaterThan105() As String
            Get
                Return ResourceManager.GetString("frmExternalFiltering_GreaterThan105", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmExternalSummaries_ButtonTooltip() As String
            Get
                Return ResourceManager.GetString("frmExternalSummaries_ButtonTooltip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmExternalSummaries_ColumnHeaderTooltip() As String
            Get
                Return ResourceManager.GetString("frmExternalSummaries_ColumnHeaderTooltip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmExternalSummaries_Description() As String
            Get
                Return ResourceManager.GetString("frmExternalSummaries_Description", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmExternalSummaries_NoBandsMessage() As String
            Get
                Return ResourceManager.GetString("frmExternalSummaries_NoBandsMessage", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmExternalSummaries_NoBandsTitle() As String
            Get
                Return ResourceManager.GetString("frmExternalSummaries_NoBandsTitle", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmExternalSummaries_NoColumnsMessage() As String
            Get
                Return ResourceManager.GetString("frmExternalSummaries_NoColumnsMessage", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmExternalSummaries_NoColumnsTitle() As String
            Get
                Return ResourceManager.GetString("frmExternalSummaries_NoColumnsTitle", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmExternalSummaries_Output() As String
            Get
                Return ResourceManager.GetString("frmExternalSummaries_Output", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmExternalSummaries_RadioButtonTooltip() As String
            Get
                Return ResourceManager.GetString("frmExternalSummaries_RadioButtonTooltip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmExternalSummaries_TextEditorTooltip() As String
            Get
                Return ResourceManager.GetString("frmExternalSummaries_TextEditorTooltip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmFilterChangedEvents_Description() As String
            Get
                Return ResourceManager.GetString("frmFilterChangedEvents_Description", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmFilterRow_Description() As String
            Get
                Return ResourceManager.GetString("frmFilterRow_Description", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmFilterRow_FilterCellAppearance() As String
            Get
                Return ResourceManager.GetString("frmFilterRow_FilterCellAppearance", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmFilterRow_FilterCellAppearanceActive() As String
            Get
                Return ResourceManager.GetString("frmFilterRow_FilterCellAppearanceActive", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmFilterRow_FilterClearButtonAppearance() As String
            Get
                Return ResourceManager.GetString("frmFilterRow_FilterClearButtonAppearance", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmFilterRow_FilterOperatorAppearance() As String
            Get
                Return ResourceManager.GetString("frmFilterRow_FilterOperatorAppearance", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmFilterRow_FilterRowAppearance() As String
            Get
                Return ResourceManager.GetString("frmFilterRow_FilterRowAppearance", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmFilterRow_FilterRowAppearanceActive() As String
            Get
                Return ResourceManager.GetString("frmFilterRow_FilterRowAppearanceActive", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmFilterRow_FilterRowPrompt() As String
            Get
                Return ResourceManager.GetString("frmFilterRow_FilterRowPrompt", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmFilterRow_FilterRowPromptAppearance() As String
            Get
                Return ResourceManager.GetString("frmFilterRow_FilterRowPromptAppearance", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmFilterRow_FilterRowSelectorAppearance() As String
            Get
                Return ResourceManager.GetString("frmFilterRow_FilterRowSelectorAppearance", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmFilterRow_SpecialRowSeparatorAppearance() As String
            Get
                Return ResourceManager.GetString("frmFilterRow_SpecialRowSeparatorAppearance", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmFilters_BasicCreationFilter() As String
            Get
                Return ResourceManager.GetString("frmFilters_BasicCreationFilter", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmFilters_BasicDrawFilter() As String
            Get
                Return ResourceManager.GetString("frmFilters_BasicDrawFilter", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmFilters_ColumnHeaderCheckbox() As String
            Get
                Return ResourceManager.GetString("frmFilters_ColumnHeaderCheckbox", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmFilters_Description() As String
            Get
                Return ResourceManager.GetString("frmFilters_Description", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmFilters_ExpansionIndicators() As String
            Get
                Return ResourceManager.GetString("frmFilters_ExpansionIndicators", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmFilters_SelectedCellForecolor() As String
            Get
                Return ResourceManager.GetString("frmFilters_SelectedCellForecolor", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmFilters_SortIndicators() As String
            Get
                Return ResourceManager.GetString("frmFilters_SortIndicators", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmFixedHeaders_FixedCellAppearance() As String
            Get
                Return ResourceManager.GetString("frmFixedHeaders_FixedCellAppearance", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmFixedHeaders_FixedHeaderAppearance() As String
            Get
                Return ResourceManager.GetString("frmFixedHeaders_FixedHeaderAppearance", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmFixedRows_Description() As String
            Get
                Return ResourceManager.GetString("frmFixedRows_Description", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmFixedRows_FixedRowAppearance() As String
            Get
                Return ResourceManager.GetString("frmFixedRows_FixedRowAppearance", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmFixedRows_FixedRowCellAppearance() As String
            Get
                Return ResourceManager.GetString("frmFixedRows_FixedRowCellAppearance", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmFixedRows_FixedRowSelectorAppearance() As String
            Get
                Return ResourceManager.GetString("frmFixedRows_FixedRowSelectorAppearance", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmFixedRows_SpecialRowSeparatorAppearance() As String
            Get
                Return ResourceManager.GetString("frmFixedRows_SpecialRowSeparatorAppearance", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmFormulas_FormulasSummaries() As String
            Get
                Return ResourceManager.GetString("frmFormulas_FormulasSummaries", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmFormulas_GrandTotal() As String
            Get
                Return ResourceManager.GetString("frmFormulas_GrandTotal", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmFormulas_Net() As String
            Get
                Return ResourceManager.GetString("frmFormulas_Net", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmFormulas_PathMessage() As String
            Get
                Return ResourceManager.GetString("frmFormulas_PathMessage", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmFormulas_SalesTax() As String
            Get
                Return ResourceManager.GetString("frmFormulas_SalesTax", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmLayouts_Customers() As String
            Get
                Return ResourceManager.GetString("frmLayouts_Customers", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmLayouts_InvoiceDetails() As String
            Get
                Return ResourceManager.GetString("frmLayouts_InvoiceDetails", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmLayouts_Invoices() As String
            Get
                Return ResourceManager.GetString("frmLayouts_Invoices", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmMaskedEdit_Currency() As String
            Get
                Return ResourceManager.GetString("frmMaskedEdit_Currency", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmMaskedEdit_Custom() As String
            Get
                Return ResourceManager.GetString("frmMaskedEdit_Custom", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmMaskedEdit_LongDate() As String
            Get
                Return ResourceManager.GetString("frmMaskedEdit_LongDate", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmMaskedEdit_LongDateValue() As String
            Get
                Return ResourceManager.GetString("frmMaskedEdit_LongDateValue", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmMaskedEdit_MaskListItem1() As String
            Get
                Return ResourceManager.GetString("frmMaskedEdit_MaskListItem1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmMaskedEdit_MaskListItem10() As String
            Get
                Return ResourceManager.GetString("frmMaskedEdit_MaskListItem10", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmMaskedEdit_MaskListItem11() As String
            Get
                Return ResourceManager.GetString("frmMaskedEdit_MaskListItem11", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmMaskedEdit_MaskListItem12() As String
            Get
                Return ResourceManager.GetString("frmMaskedEdit_MaskListItem12", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmMaskedEdit_MaskListItem13() As String
            Get
                Return ResourceManager.GetString("frmMaskedEdit_MaskListItem13", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmMaskedEdit_MaskListItem14() As String
            Get
                Return ResourceManager.GetString("frmMaskedEdit_MaskListItem14", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmMaskedEdit_MaskListItem2() As String
            Get
                Return ResourceManager.GetString("frmMaskedEdit_MaskListItem2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmMaskedEdit_MaskListItem3() As String
            Get
                Return ResourceManager.GetString("frmMaskedEdit_MaskListItem3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmMaskedEdit_MaskListItem4() As String
            Get
                Return ResourceManager.GetString("frmMaskedEdit_MaskListItem4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmMaskedEdit_MaskListItem5() As String
            Get
                Return ResourceManager.GetString("frmMaskedEdit_MaskListItem5", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmMaskedEdit_MaskListItem6() As String
            Get
                Return ResourceManager.GetString("frmMaskedEdit_MaskListItem6", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmMaskedEdit_MaskListItem7() As String
            Get
                Return ResourceManager.GetString("frmMaskedEdit_MaskListItem7", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmMaskedEdit_MaskListItem8() As String
            Get
                Return ResourceManager.GetString("frmMaskedEdit_MaskListItem8", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmMaskedEdit_MaskListItem9() As String
            Get
                Return ResourceManager.GetString("frmMaskedEdit_MaskListItem9", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmMaskedEdit_ShortDate() As String
            Get
                Return ResourceManager.GetString("frmMaskedEdit_ShortDate", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmMaskedEdit_SocialSecurity() As String
            Get
                Return ResourceManager.GetString("frmMaskedEdit_SocialSecurity", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmMaskedEdit_Telephone1() As String
            Get
                Return ResourceManager.GetString("frmMaskedEdit_Telephone1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmMaskedEdit_Telephone2() As String
            Get
                Return ResourceManager.GetString("frmMaskedEdit_Telephone2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmMaskedEdit_ZipCode() As String
            Get
                Return ResourceManager.GetString("frmMaskedEdit_ZipCode", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmMergedCells_Description() As String
            Get
                Return ResourceManager.GetString("frmMergedCells_Description", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmMergedCells_MergedCellAppearance() As String
            Get
                Return ResourceManager.GetString("frmMergedCells_MergedCellAppearance", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmPerformAction_PerformActionFailed() As String
            Get
                Return ResourceManager.GetString("frmPerformAction_PerformActionFailed", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmPrintDemo_Msg_CardView_Cannot_Display() As String
            Get
                Return ResourceManager.GetString("frmPrintDemo_Msg_CardView_Cannot_Display", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmPrintDemo_Msg_CardView_Disable() As String
            Get
                Return ResourceManager.GetString("frmPrintDemo_Msg_CardView_Disable", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmPrintDemo_SpaceFlights() As String
            Get
                Return ResourceManager.GetString("frmPrintDemo_SpaceFlights", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmPrintDemo_TimeTravelWarning() As String
            Get
                Return ResourceManager.GetString("frmPrintDemo_TimeTravelWarning", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmRepetitivePaste_Column() As String
            Get
                Return ResourceManager.GetString("frmRepetitivePaste_Column", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmRepetitivePaste_Description() As String
            Get
                Return ResourceManager.GetString("frmRepetitivePaste_Description", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmRotatedHeaders_Group() As String
            Get
                Return ResourceManager.GetString("frmRotatedHeaders_Group", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmRotatedText_Address() As String
            Get
                Return ResourceManager.GetString("frmRotatedText_Address", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmRotatedText_City() As String
            Get
                Return ResourceManager.GetString("frmRotatedText_City", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmRotatedText_FirstName() As String
            Get
                Return ResourceManager.GetString("frmRotatedText_FirstName", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmRotatedText_LastName() As String
            Get
                Return ResourceManager.GetString("frmRotatedText_LastName", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmRotatedText_State() As String
            Get
                Return ResourceManager.GetString("frmRotatedText_State", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmRotatedText_Zip() As String
            Get
                Return ResourceManager.GetString("frmRotatedText_Zip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmRowEditTemplate_EmployeeNumber() As String
            Get
                Return ResourceManager.GetString("frmRowEditTemplate_EmployeeNumber", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmRowEditTemplate_OrderNumber() As String
            Get
                Return ResourceManager.GetString("frmRowEditTemplate_OrderNumber", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmRowLayout_Description() As String
            Get
                Return ResourceManager.GetString("frmRowLayout_Description", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmRowProperties_AutoPreview_Description() As String
            Get
                Return ResourceManager.GetString("frmRowProperties_AutoPreview_Description", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmSearchInfo_AllColumns() As String
            Get
                Return ResourceManager.GetString("frmSearchInfo_AllColumns", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmSpecialEffects_Description() As String
            Get
                Return ResourceManager.GetString("frmSpecialEffects_Description", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmSummaries_Category1() As String
            Get
                Return ResourceManager.GetString("frmSummaries_Category1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmSummaries_Description() As String
            Get
                Return ResourceManager.GetString("frmSummaries_Description", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmSummaries_DisplayAreas_Bottom() As String
            Get
                Return ResourceManager.GetString("frmSummaries_DisplayAreas_Bottom", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmSummaries_DisplayAreas_BottomFixed() As String
            Get
                Return ResourceManager.GetString("frmSummaries_DisplayAreas_BottomFixed", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmSummaries_DisplayAreas_Default() As String
            Get
                Return ResourceManager.GetString("frmSummaries_DisplayAreas_Default", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmSummaries_DisplayAreas_GroupByRowsFooter() As String
            Get
                Return ResourceManager.GetString("frmSummaries_DisplayAreas_GroupByRowsFooter", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmSummaries_DisplayAreas_InGroupByRows() As String
            Get
                Return ResourceManager.GetString("frmSummaries_DisplayAreas_InGroupByRows", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmSummaries_DisplayAreas_None() As String
            Get
                Return ResourceManager.GetString("frmSummaries_DisplayAreas_None", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmSummaries_DisplayAreas_Top() As String
            Get
                Return ResourceManager.GetString("frmSummaries_DisplayAreas_Top", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmSummaries_DisplayAreas_TopFixed() As String
            Get
                Return ResourceManager.GetString("frmSummaries_DisplayAreas_TopFixed", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmSummaries_GroupbyRowSummaryValueAppearance() As String
            Get
                Return ResourceManager.GetString("frmSummaries_GroupbyRowSummaryValueAppearance", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmSummaries_HideSettings() As String
            Get
                Return ResourceManager.GetString("frmSummaries_HideSettings", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmSummaries_ShowSettings() As String
            Get
                Return ResourceManager.GetString("frmSummaries_ShowSettings", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmSummaries_SpecialRowSeparatorAppearance() As String
            Get
                Return ResourceManager.GetString("frmSummaries_SpecialRowSeparatorAppearance", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmSummaries_SummaryAreaAppearance() As String
            Get
                Return ResourceManager.GetString("frmSummaries_SummaryAreaAppearance", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmSummaries_SummaryAreaCaptionAppearance() As String
            Get
                Return ResourceManager.GetString("frmSummaries_SummaryAreaCaptionAppearance", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmSummaries_SummaryFooterCaption() As String
            Get
                Return ResourceManager.GetString("frmSummaries_SummaryFooterCaption", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmSummaries_SummaryValueAppearance() As String
            Get
                Return ResourceManager.GetString("frmSummaries_SummaryValueAppearance", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmSummaries_WhatsNew_Description() As String
            Get
                Return ResourceManager.GetString("frmSummaries_WhatsNew_Description", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmTextSearch_NotFoundText1() As String
            Get
                Return ResourceManager.GetString("frmTextSearch_NotFoundText1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmTextSearch_NotFoundText2() As String
            Get
                Return ResourceManager.GetString("frmTextSearch_NotFoundText2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmWordExport_Description() As String
            Get
                Return ResourceManager.GetString("frmWordExport_Description", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmWordExport_ExportedDescription() As String
            Get
                Return ResourceManager.GetString("frmWordExport_ExportedDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmWordExport_SampleName() As String
            Get
                Return ResourceManager.GetString("frmWordExport_SampleName", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmWordExport_WinGridWordWriter() As String
            Get
                Return ResourceManager.GetString("frmWordExport_WinGridWordWriter", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmWordMultipleGridExport_Description() As String
            Get
                Return ResourceManager.GetString("frmWordMultipleGridExport_Description", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmWordMultipleGridExport_SampleName() As String
            Get
                Return ResourceManager.GetString("frmWordMultipleGridExport_SampleName", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmXSD_Description() As String
            Get
                Return ResourceManager.GetString("frmXSD_Description", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmXSD_SampleName() As String
            Get
                Return ResourceManager.GetString("frmXSD_SampleName", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmXSD_XSDSupport() As String
            Get
                Return ResourceManager.GetString("frmXSD_XSDSupport", resourceCulture)
            End Get
        End Property
        Friend ReadOnly Property frmRepetitivePaste_formName() As String
            Get
                Return ResourceManager.GetString("frmRepetitivePaste_formName", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmRotatedText_SampleName() As String
            Get
                Return ResourceManager.GetString("frmRotatedText_SampleName", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmRotatedText_lblDescription_Text() As String
            Get
                Return ResourceManager.GetString("frmRotatedText_lblDescription_Text", resourceCulture)
            End Get
        End Property

    End Module
End Namespace
