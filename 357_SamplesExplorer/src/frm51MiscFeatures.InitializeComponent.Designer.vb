Namespace SamplesExplorer
Partial Class frm51MiscFeatures
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm51MiscFeatures))
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateEditorButton4 As Infragistics.Win.UltraWinEditors.StateEditorButton = New Infragistics.Win.UltraWinEditors.StateEditorButton("MyCheckBtn")
        Dim EditorButton4 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("MyEditorBtn")
        Dim DropDownEditorButton4 As Infragistics.Win.UltraWinEditors.DropDownEditorButton = New Infragistics.Win.UltraWinEditors.DropDownEditorButton("MyDropDownBtn")
        Dim SpinEditorButton6 As Infragistics.Win.UltraWinEditors.SpinEditorButton = New Infragistics.Win.UltraWinEditors.SpinEditorButton("MyUpDownSpinBtn")
        Dim SpinEditorButton7 As Infragistics.Win.UltraWinEditors.SpinEditorButton = New Infragistics.Win.UltraWinEditors.SpinEditorButton("MyLeftRightSpinBtn")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand8 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ID")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FirstName")
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("LastName")
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("StreetAdress")
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("City")
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Country")
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Phone")
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Fax")
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("UnboundColumn1", 0)
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("UnboundColumn2", 1)
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("UnboundColumn3", 2)
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("UnboundColumn4", 3)
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraDataColumn1 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("ID")
        Dim UltraDataColumn2 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("FirstName")
        Dim UltraDataColumn3 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("LastName")
        Dim UltraDataColumn4 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("StreetAdress")
        Dim UltraDataColumn5 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("City")
        Dim UltraDataColumn6 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Country")
        Dim UltraDataColumn7 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Phone")
        Dim UltraDataColumn8 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Fax")
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab(True)
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab9 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab10 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab11 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab12 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab(True)
        Dim UltraTab13 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.ultraTabPage_PrintSettings_PrintDocument = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.propertyGridPrintDocument = New System.Windows.Forms.PropertyGrid
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraGridPrintGrid = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.ultraTabPage_PrintSettings_PrintDialog = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.propertyGridPrintDialog = New System.Windows.Forms.PropertyGrid
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        Me.ultraTabPage_PrintSettings_PrintGrid = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.propertyGridPrintUltraGrid = New System.Windows.Forms.PropertyGrid
        Me.ultraTabPage_Main_ComboButtons = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.ultraLabel15 = New Infragistics.Win.Misc.UltraLabel
        Me.ultraComboCustomButtons = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.ultraLabel14 = New Infragistics.Win.Misc.UltraLabel
        Me.ultraTabPage_Main_CardCompressEvents = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.ultraCheckEditorCardCompressedStateChange_PreventCollapsing = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.ultraCheckEditorCardCompressedStateChange_PreventExpanding = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.ultraGridCardCompressedStateChange = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.ultraLabelCardCompressedStateChange = New Infragistics.Win.Misc.UltraLabel
        Me.ultraTabPage_Main_HideHeaderRowLayout = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.ultraGridRowLayoutLabelPosition = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.ultraDataSource_RowLayoutLabelPositionGridDS = New Infragistics.Win.UltraWinDataSource.UltraDataSource(Me.components)
        Me.ultraLabel11 = New Infragistics.Win.Misc.UltraLabel
        Me.ultraTabPage_Main_SyncSort = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.ultraCheckEditorSyncrhonousSorting_ShowWaitCursor = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.ultraComboEditorSyncrhonousSorting_ProcessMode = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.ultraLabel13 = New Infragistics.Win.Misc.UltraLabel
        Me.ultraGridSyncrhonousSorting = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.ultraLabel12 = New Infragistics.Win.Misc.UltraLabel
        Me.ultraTabPage_Main_RowSelectorHeader = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.ultraButtonRowSelectorHeaderAppearance = New Infragistics.Win.Misc.UltraButton
        Me.ultraComboEditorRowSelectorHeaderStyle = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.ultraLabel9 = New Infragistics.Win.Misc.UltraLabel
        Me.ultraGridRowSelectorHeaderStyle = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.ultraLabel10 = New Infragistics.Win.Misc.UltraLabel
        Me.ultraTabPage_Main_PrintDocument = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.ultraButton_ShowPrintDialog = New Infragistics.Win.Misc.UltraButton
        Me.ultraGroupBoxUltraGridPrintDocument = New Infragistics.Win.Misc.UltraGroupBox
        Me.ultraTabControl_PrintSettings = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.ultraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.ultraLabel16 = New Infragistics.Win.Misc.UltraLabel
        Me.ultraTabPage_Main_LimitToList = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.ultraTextEditorLimitToList_EventLog = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.ultraButtonLimitToList_Btn1 = New Infragistics.Win.Misc.UltraButton
        Me.ultraCheckEditorLimitToList_RetainFocus = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.ultraCheckEditorLimitToList_Enable = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.ultraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.ultraComboLimitToList = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.ultraLabel6 = New Infragistics.Win.Misc.UltraLabel
        Me.ultraTabPage_Main_CellColSizing = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.ultraComboEditorColumnSizingArea = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.ultraLabel8 = New Infragistics.Win.Misc.UltraLabel
        Me.ultraGridColumnSizingArea = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.ultraLabel7 = New Infragistics.Win.Misc.UltraLabel
        Me.ultraTabPage_Main_CardViewVertScrollbar = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.ultraOptionSetCardVertScrollbar_CardViewBand = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.ultraLabel17 = New Infragistics.Win.Misc.UltraLabel
        Me.ultraGridCardVertScrollbar = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.ultraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.ultraTabPage_Main_ComboSorting = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.ultraCheckEditorSortInUC_EnableColResizing = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.ultraCheckEditorSortInUC_EnableFiltering = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.ultraCheckEditorSortInUC_EnableSorting = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.ultraCheckEditorSortInUC_AutoFit = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.ultraDropDownSortInUC = New Infragistics.Win.UltraWinGrid.UltraDropDown
        Me.ultraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.ultraGridSortInUC = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.ultraComboSortInUC = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.ultraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.ultraTabControl_Main = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.ultraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.btnTitle = New System.Windows.Forms.Button
        Me.ultraTabPage_PrintSettings_PrintDocument.SuspendLayout()
        CType(Me.ultraGridPrintGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabPage_PrintSettings_PrintDialog.SuspendLayout()
        Me.ultraTabPage_PrintSettings_PrintGrid.SuspendLayout()
        Me.ultraTabPage_Main_ComboButtons.SuspendLayout()
        CType(Me.ultraComboCustomButtons, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabPage_Main_CardCompressEvents.SuspendLayout()
        CType(Me.ultraCheckEditorCardCompressedStateChange_PreventCollapsing, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraCheckEditorCardCompressedStateChange_PreventExpanding, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraGridCardCompressedStateChange, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabPage_Main_HideHeaderRowLayout.SuspendLayout()
        CType(Me.ultraGridRowLayoutLabelPosition, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraDataSource_RowLayoutLabelPositionGridDS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabPage_Main_SyncSort.SuspendLayout()
        CType(Me.ultraCheckEditorSyncrhonousSorting_ShowWaitCursor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraComboEditorSyncrhonousSorting_ProcessMode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraGridSyncrhonousSorting, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabPage_Main_RowSelectorHeader.SuspendLayout()
        CType(Me.ultraComboEditorRowSelectorHeaderStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraGridRowSelectorHeaderStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabPage_Main_PrintDocument.SuspendLayout()
        CType(Me.ultraGroupBoxUltraGridPrintDocument, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBoxUltraGridPrintDocument.SuspendLayout()
        CType(Me.ultraTabControl_PrintSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabControl_PrintSettings.SuspendLayout()
        Me.ultraTabPage_Main_LimitToList.SuspendLayout()
        CType(Me.ultraTextEditorLimitToList_EventLog, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraCheckEditorLimitToList_RetainFocus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraCheckEditorLimitToList_Enable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraComboLimitToList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabPage_Main_CellColSizing.SuspendLayout()
        CType(Me.ultraComboEditorColumnSizingArea, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraGridColumnSizingArea, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabPage_Main_CardViewVertScrollbar.SuspendLayout()
        CType(Me.ultraOptionSetCardVertScrollbar_CardViewBand, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraGridCardVertScrollbar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabPage_Main_ComboSorting.SuspendLayout()
        CType(Me.ultraCheckEditorSortInUC_EnableColResizing, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraCheckEditorSortInUC_EnableFiltering, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraCheckEditorSortInUC_EnableSorting, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraCheckEditorSortInUC_AutoFit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraDropDownSortInUC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraGridSortInUC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraComboSortInUC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraTabControl_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabControl_Main.SuspendLayout()
        Me.SuspendLayout()
        '
        'ultraTabPage_PrintSettings_PrintDocument
        '
        Me.ultraTabPage_PrintSettings_PrintDocument.Controls.Add(Me.propertyGridPrintDocument)
        resources.ApplyResources(Me.ultraTabPage_PrintSettings_PrintDocument, "ultraTabPage_PrintSettings_PrintDocument")
        Me.ultraTabPage_PrintSettings_PrintDocument.Name = "ultraTabPage_PrintSettings_PrintDocument"
        '
        'propertyGridPrintDocument
        '
        resources.ApplyResources(Me.propertyGridPrintDocument, "propertyGridPrintDocument")
        Me.propertyGridPrintDocument.LineColor = System.Drawing.SystemColors.ScrollBar
        Me.propertyGridPrintDocument.Name = "propertyGridPrintDocument"
        Me.propertyGridPrintDocument.SelectedObject = Me.ultraGridPrintDocument1
        Me.propertyGridPrintDocument.ToolbarVisible = False
        '
        'ultraGridPrintDocument1
        '
        Me.ultraGridPrintDocument1.Grid = Me.ultraGridPrintGrid
        '
        'ultraGridPrintGrid
        '
        resources.ApplyResources(Me.ultraGridPrintGrid, "ultraGridPrintGrid")
        Appearance3.BackColor = System.Drawing.Color.White
        Appearance3.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(61, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.ultraGridPrintGrid.DisplayLayout.Appearance = Appearance3
        Me.ultraGridPrintGrid.DisplayLayout.InterBandSpacing = 10
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Me.ultraGridPrintGrid.DisplayLayout.Override.CardAreaAppearance = Appearance4
        Appearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(61, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance5.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(208, Byte), Integer))
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Appearance5, "Appearance3")
        Appearance5.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ultraGridPrintGrid.DisplayLayout.Override.HeaderAppearance = Appearance5
        Me.ultraGridPrintGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance6.BorderColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.ultraGridPrintGrid.DisplayLayout.Override.RowAppearance = Appearance6
        Appearance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(61, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance7.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(208, Byte), Integer))
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.ultraGridPrintGrid.DisplayLayout.Override.RowSelectorAppearance = Appearance7
        Me.ultraGridPrintGrid.DisplayLayout.Override.RowSelectorWidth = 12
        Appearance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(226, Byte), Integer))
        Appearance8.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(254, Byte), Integer))
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance8.ForeColor = System.Drawing.Color.Black
        Me.ultraGridPrintGrid.DisplayLayout.Override.SelectedRowAppearance = Appearance8
        Me.ultraGridPrintGrid.DisplayLayout.RowConnectorColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.ultraGridPrintGrid.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.ultraGridPrintGrid.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ultraGridPrintGrid.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ultraGridPrintGrid.DisplayLayout.UseFixedHeaders = True
        Me.ultraGridPrintGrid.Name = "ultraGridPrintGrid"
        '
        'ultraTabPage_PrintSettings_PrintDialog
        '
        Me.ultraTabPage_PrintSettings_PrintDialog.Controls.Add(Me.propertyGridPrintDialog)
        resources.ApplyResources(Me.ultraTabPage_PrintSettings_PrintDialog, "ultraTabPage_PrintSettings_PrintDialog")
        Me.ultraTabPage_PrintSettings_PrintDialog.Name = "ultraTabPage_PrintSettings_PrintDialog"
        '
        'propertyGridPrintDialog
        '
        resources.ApplyResources(Me.propertyGridPrintDialog, "propertyGridPrintDialog")
        Me.propertyGridPrintDialog.LineColor = System.Drawing.SystemColors.ScrollBar
        Me.propertyGridPrintDialog.Name = "propertyGridPrintDialog"
        Me.propertyGridPrintDialog.SelectedObject = Me.ultraPrintPreviewDialog1
        Me.propertyGridPrintDialog.ToolbarVisible = False
        '
        'ultraPrintPreviewDialog1
        '
        Me.ultraPrintPreviewDialog1.Document = Me.ultraGridPrintDocument1
        Me.ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
        '
        'ultraTabPage_PrintSettings_PrintGrid
        '
        Me.ultraTabPage_PrintSettings_PrintGrid.Controls.Add(Me.propertyGridPrintUltraGrid)
        resources.ApplyResources(Me.ultraTabPage_PrintSettings_PrintGrid, "ultraTabPage_PrintSettings_PrintGrid")
        Me.ultraTabPage_PrintSettings_PrintGrid.Name = "ultraTabPage_PrintSettings_PrintGrid"
        '
        'propertyGridPrintUltraGrid
        '
        resources.ApplyResources(Me.propertyGridPrintUltraGrid, "propertyGridPrintUltraGrid")
        Me.propertyGridPrintUltraGrid.LineColor = System.Drawing.SystemColors.ScrollBar
        Me.propertyGridPrintUltraGrid.Name = "propertyGridPrintUltraGrid"
        Me.propertyGridPrintUltraGrid.SelectedObject = Me.ultraGridPrintGrid
        Me.propertyGridPrintUltraGrid.ToolbarVisible = False
        '
        'ultraTabPage_Main_ComboButtons
        '
        Me.ultraTabPage_Main_ComboButtons.Controls.Add(Me.ultraLabel15)
        Me.ultraTabPage_Main_ComboButtons.Controls.Add(Me.ultraComboCustomButtons)
        Me.ultraTabPage_Main_ComboButtons.Controls.Add(Me.ultraLabel14)
        resources.ApplyResources(Me.ultraTabPage_Main_ComboButtons, "ultraTabPage_Main_ComboButtons")
        Me.ultraTabPage_Main_ComboButtons.Name = "ultraTabPage_Main_ComboButtons"
        '
        'ultraLabel15
        '
        resources.ApplyResources(Me.ultraLabel15, "ultraLabel15")
        Me.ultraLabel15.Name = "ultraLabel15"
        '
        'ultraComboCustomButtons
        '
        StateEditorButton4.Key = "MyCheckBtn"
        EditorButton4.Key = "MyEditorBtn"
        DropDownEditorButton4.Key = "MyDropDownBtn"
        SpinEditorButton6.Key = "MyUpDownSpinBtn"
        Me.ultraComboCustomButtons.ButtonsLeft.Add(StateEditorButton4)
        Me.ultraComboCustomButtons.ButtonsLeft.Add(EditorButton4)
        Me.ultraComboCustomButtons.ButtonsLeft.Add(DropDownEditorButton4)
        Me.ultraComboCustomButtons.ButtonsLeft.Add(SpinEditorButton6)
        SpinEditorButton7.Key = "MyLeftRightSpinBtn"
        SpinEditorButton7.Orientation = System.Windows.Forms.Orientation.Horizontal
        SpinEditorButton7.SpinButtonTypes = Infragistics.Win.SpinButtonTypes.NextItem
        Me.ultraComboCustomButtons.ButtonsRight.Add(SpinEditorButton7)
        Me.ultraComboCustomButtons.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ultraComboCustomButtons.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        resources.ApplyResources(Me.ultraComboCustomButtons, "ultraComboCustomButtons")
        Me.ultraComboCustomButtons.Name = "ultraComboCustomButtons"
        '
        'ultraLabel14
        '
        resources.ApplyResources(Me.ultraLabel14, "ultraLabel14")
        Me.ultraLabel14.Name = "ultraLabel14"
        '
        'ultraTabPage_Main_CardCompressEvents
        '
        Me.ultraTabPage_Main_CardCompressEvents.Controls.Add(Me.ultraCheckEditorCardCompressedStateChange_PreventCollapsing)
        Me.ultraTabPage_Main_CardCompressEvents.Controls.Add(Me.ultraCheckEditorCardCompressedStateChange_PreventExpanding)
        Me.ultraTabPage_Main_CardCompressEvents.Controls.Add(Me.ultraGridCardCompressedStateChange)
        Me.ultraTabPage_Main_CardCompressEvents.Controls.Add(Me.ultraLabelCardCompressedStateChange)
        resources.ApplyResources(Me.ultraTabPage_Main_CardCompressEvents, "ultraTabPage_Main_CardCompressEvents")
        Me.ultraTabPage_Main_CardCompressEvents.Name = "ultraTabPage_Main_CardCompressEvents"
        '
        'ultraCheckEditorCardCompressedStateChange_PreventCollapsing
        '
        resources.ApplyResources(Me.ultraCheckEditorCardCompressedStateChange_PreventCollapsing, "ultraCheckEditorCardCompressedStateChange_PreventCollapsing")
        Me.ultraCheckEditorCardCompressedStateChange_PreventCollapsing.Name = "ultraCheckEditorCardCompressedStateChange_PreventCollapsing"
        '
        'ultraCheckEditorCardCompressedStateChange_PreventExpanding
        '
        resources.ApplyResources(Me.ultraCheckEditorCardCompressedStateChange_PreventExpanding, "ultraCheckEditorCardCompressedStateChange_PreventExpanding")
        Me.ultraCheckEditorCardCompressedStateChange_PreventExpanding.Name = "ultraCheckEditorCardCompressedStateChange_PreventExpanding"
        '
        'ultraGridCardCompressedStateChange
        '
        resources.ApplyResources(Me.ultraGridCardCompressedStateChange, "ultraGridCardCompressedStateChange")
        Appearance9.BackColor = System.Drawing.Color.White
        Me.ultraGridCardCompressedStateChange.DisplayLayout.Appearance = Appearance9
        Appearance10.BackColor = System.Drawing.Color.Transparent
        Me.ultraGridCardCompressedStateChange.DisplayLayout.Override.CardAreaAppearance = Appearance10
        Appearance11.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(214, Byte), Integer))
        Appearance11.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(150, Byte), Integer))
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance11.FontData.BoldAsString = resources.GetString("resource.BoldAsString")
        Appearance11.FontData.Name = resources.GetString("resource.Name")
        Appearance11.FontData.SizeInPoints = CType(resources.GetObject("resource.SizeInPoints"), Single)
        Appearance11.ForeColor = System.Drawing.Color.White
        Appearance11.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ultraGridCardCompressedStateChange.DisplayLayout.Override.HeaderAppearance = Appearance11
        Me.ultraGridCardCompressedStateChange.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance12.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(214, Byte), Integer))
        Appearance12.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(150, Byte), Integer))
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.ultraGridCardCompressedStateChange.DisplayLayout.Override.RowSelectorAppearance = Appearance12
        Appearance13.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(148, Byte), Integer))
        Appearance13.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(21, Byte), Integer))
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.ultraGridCardCompressedStateChange.DisplayLayout.Override.SelectedRowAppearance = Appearance13
        Me.ultraGridCardCompressedStateChange.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ultraGridCardCompressedStateChange.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ultraGridCardCompressedStateChange.Name = "ultraGridCardCompressedStateChange"
        '
        'ultraLabelCardCompressedStateChange
        '
        resources.ApplyResources(Me.ultraLabelCardCompressedStateChange, "ultraLabelCardCompressedStateChange")
        Me.ultraLabelCardCompressedStateChange.Name = "ultraLabelCardCompressedStateChange"
        '
        'ultraTabPage_Main_HideHeaderRowLayout
        '
        Me.ultraTabPage_Main_HideHeaderRowLayout.Controls.Add(Me.ultraGridRowLayoutLabelPosition)
        Me.ultraTabPage_Main_HideHeaderRowLayout.Controls.Add(Me.ultraLabel11)
        resources.ApplyResources(Me.ultraTabPage_Main_HideHeaderRowLayout, "ultraTabPage_Main_HideHeaderRowLayout")
        Me.ultraTabPage_Main_HideHeaderRowLayout.Name = "ultraTabPage_Main_HideHeaderRowLayout"
        '
        'ultraGridRowLayoutLabelPosition
        '
        resources.ApplyResources(Me.ultraGridRowLayoutLabelPosition, "ultraGridRowLayoutLabelPosition")
        Me.ultraGridRowLayoutLabelPosition.DataSource = Me.ultraDataSource_RowLayoutLabelPositionGridDS
        UltraGridColumn8.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Appearance14.BackColor = System.Drawing.Color.LightYellow
        Appearance14.FontData.BoldAsString = resources.GetString("resource.BoldAsString1")
        Appearance14.FontData.SizeInPoints = CType(resources.GetObject("resource.SizeInPoints1"), Single)
        UltraGridColumn8.CellAppearance = Appearance14
        UltraGridColumn8.Header.VisiblePosition = 0
        UltraGridColumn8.RowLayoutColumnInfo.LabelPosition = Infragistics.Win.UltraWinGrid.LabelPosition.None
        UltraGridColumn8.RowLayoutColumnInfo.OriginX = 0
        UltraGridColumn8.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn8.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn8.RowLayoutColumnInfo.SpanY = 4
        UltraGridColumn9.Header.VisiblePosition = 1
        UltraGridColumn9.RowLayoutColumnInfo.LabelPosition = Infragistics.Win.UltraWinGrid.LabelPosition.None
        UltraGridColumn9.RowLayoutColumnInfo.OriginX = 2
        UltraGridColumn9.RowLayoutColumnInfo.OriginY = 4
        UltraGridColumn9.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn9.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn10.Header.VisiblePosition = 2
        UltraGridColumn10.RowLayoutColumnInfo.LabelPosition = Infragistics.Win.UltraWinGrid.LabelPosition.None
        UltraGridColumn10.RowLayoutColumnInfo.OriginX = 2
        UltraGridColumn10.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn10.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn10.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn11.Header.VisiblePosition = 3
        UltraGridColumn11.RowLayoutColumnInfo.LabelPosition = Infragistics.Win.UltraWinGrid.LabelPosition.None
        UltraGridColumn11.RowLayoutColumnInfo.OriginX = 4
        UltraGridColumn11.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn11.RowLayoutColumnInfo.SpanX = 4
        UltraGridColumn11.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn12.Header.VisiblePosition = 4
        UltraGridColumn12.RowLayoutColumnInfo.LabelPosition = Infragistics.Win.UltraWinGrid.LabelPosition.None
        UltraGridColumn12.RowLayoutColumnInfo.OriginX = 4
        UltraGridColumn12.RowLayoutColumnInfo.OriginY = 4
        UltraGridColumn12.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn12.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn13.Header.VisiblePosition = 5
        UltraGridColumn13.RowLayoutColumnInfo.LabelPosition = Infragistics.Win.UltraWinGrid.LabelPosition.None
        UltraGridColumn13.RowLayoutColumnInfo.OriginX = 6
        UltraGridColumn13.RowLayoutColumnInfo.OriginY = 4
        UltraGridColumn13.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn13.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn14.Header.VisiblePosition = 6
        UltraGridColumn14.RowLayoutColumnInfo.LabelPosition = Infragistics.Win.UltraWinGrid.LabelPosition.None
        UltraGridColumn14.RowLayoutColumnInfo.OriginX = 8
        UltraGridColumn14.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn14.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn14.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn15.Header.VisiblePosition = 7
        UltraGridColumn15.RowLayoutColumnInfo.LabelPosition = Infragistics.Win.UltraWinGrid.LabelPosition.None
        UltraGridColumn15.RowLayoutColumnInfo.OriginX = 8
        UltraGridColumn15.RowLayoutColumnInfo.OriginY = 4
        UltraGridColumn15.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn15.RowLayoutColumnInfo.SpanY = 2
        Appearance15.FontData.BoldAsString = resources.GetString("resource.BoldAsString2")
        UltraGridColumn16.Header.Appearance = Appearance15
        resources.ApplyResources(UltraGridColumn16.Header, "UltraGridColumn9.Header")
        UltraGridColumn16.Header.VisiblePosition = 8
        UltraGridColumn16.RowLayoutColumnInfo.LabelPosition = Infragistics.Win.UltraWinGrid.LabelPosition.LabelOnly
        UltraGridColumn16.RowLayoutColumnInfo.OriginX = 0
        UltraGridColumn16.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn16.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn16.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn16.ForceApplyResources = "Header"
        Appearance16.FontData.BoldAsString = resources.GetString("resource.BoldAsString3")
        UltraGridColumn17.Header.Appearance = Appearance16
        resources.ApplyResources(UltraGridColumn17.Header, "UltraGridColumn10.Header")
        UltraGridColumn17.Header.VisiblePosition = 9
        UltraGridColumn17.RowLayoutColumnInfo.LabelPosition = Infragistics.Win.UltraWinGrid.LabelPosition.LabelOnly
        UltraGridColumn17.RowLayoutColumnInfo.OriginX = 2
        UltraGridColumn17.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn17.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn17.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn17.ForceApplyResources = "Header"
        Appearance40.FontData.BoldAsString = resources.GetString("resource.BoldAsString4")
        UltraGridColumn18.Header.Appearance = Appearance40
        resources.ApplyResources(UltraGridColumn18.Header, "UltraGridColumn11.Header")
        UltraGridColumn18.Header.VisiblePosition = 10
        UltraGridColumn18.RowLayoutColumnInfo.LabelPosition = Infragistics.Win.UltraWinGrid.LabelPosition.LabelOnly
        UltraGridColumn18.RowLayoutColumnInfo.OriginX = 4
        UltraGridColumn18.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn18.RowLayoutColumnInfo.SpanX = 4
        UltraGridColumn18.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn18.ForceApplyResources = "Header"
        Appearance43.FontData.BoldAsString = resources.GetString("resource.BoldAsString5")
        UltraGridColumn19.Header.Appearance = Appearance43
        resources.ApplyResources(UltraGridColumn19.Header, "UltraGridColumn12.Header")
        UltraGridColumn19.Header.VisiblePosition = 11
        UltraGridColumn19.RowLayoutColumnInfo.LabelPosition = Infragistics.Win.UltraWinGrid.LabelPosition.LabelOnly
        UltraGridColumn19.ForceApplyResources = "Header"
        UltraGridBand8.Columns.AddRange(New Object() {UltraGridColumn8, UltraGridColumn9, UltraGridColumn10, UltraGridColumn11, UltraGridColumn12, UltraGridColumn13, UltraGridColumn14, UltraGridColumn15, UltraGridColumn16, UltraGridColumn17, UltraGridColumn18, UltraGridColumn19})
        UltraGridBand8.RowLayoutStyle = Infragistics.Win.UltraWinGrid.RowLayoutStyle.ColumnLayout
        Me.ultraGridRowLayoutLabelPosition.DisplayLayout.BandsSerializer.Add(UltraGridBand8)
        Me.ultraGridRowLayoutLabelPosition.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ultraGridRowLayoutLabelPosition.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ultraGridRowLayoutLabelPosition.Name = "ultraGridRowLayoutLabelPosition"
        '
        'ultraDataSource_RowLayoutLabelPositionGridDS
        '
        Me.ultraDataSource_RowLayoutLabelPositionGridDS.Band.Columns.AddRange(New Object() {UltraDataColumn1, UltraDataColumn2, UltraDataColumn3, UltraDataColumn4, UltraDataColumn5, UltraDataColumn6, UltraDataColumn7, UltraDataColumn8})
        Me.ultraDataSource_RowLayoutLabelPositionGridDS.Rows.AddRange(New Object() {New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"ID", "1"}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"ID", "2"}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"ID", "3"}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"ID", "4"}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"ID", "5"})})
        '
        'ultraLabel11
        '
        resources.ApplyResources(Me.ultraLabel11, "ultraLabel11")
        Me.ultraLabel11.Name = "ultraLabel11"
        '
        'ultraTabPage_Main_SyncSort
        '
        Me.ultraTabPage_Main_SyncSort.Controls.Add(Me.ultraCheckEditorSyncrhonousSorting_ShowWaitCursor)
        Me.ultraTabPage_Main_SyncSort.Controls.Add(Me.ultraComboEditorSyncrhonousSorting_ProcessMode)
        Me.ultraTabPage_Main_SyncSort.Controls.Add(Me.ultraLabel13)
        Me.ultraTabPage_Main_SyncSort.Controls.Add(Me.ultraGridSyncrhonousSorting)
        Me.ultraTabPage_Main_SyncSort.Controls.Add(Me.ultraLabel12)
        resources.ApplyResources(Me.ultraTabPage_Main_SyncSort, "ultraTabPage_Main_SyncSort")
        Me.ultraTabPage_Main_SyncSort.Name = "ultraTabPage_Main_SyncSort"
        '
        'ultraCheckEditorSyncrhonousSorting_ShowWaitCursor
        '
        Me.ultraCheckEditorSyncrhonousSorting_ShowWaitCursor.Checked = True
        Me.ultraCheckEditorSyncrhonousSorting_ShowWaitCursor.CheckState = System.Windows.Forms.CheckState.Checked
        resources.ApplyResources(Me.ultraCheckEditorSyncrhonousSorting_ShowWaitCursor, "ultraCheckEditorSyncrhonousSorting_ShowWaitCursor")
        Me.ultraCheckEditorSyncrhonousSorting_ShowWaitCursor.Name = "ultraCheckEditorSyncrhonousSorting_ShowWaitCursor"
        '
        'ultraComboEditorSyncrhonousSorting_ProcessMode
        '
        Me.ultraComboEditorSyncrhonousSorting_ProcessMode.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        resources.ApplyResources(Me.ultraComboEditorSyncrhonousSorting_ProcessMode, "ultraComboEditorSyncrhonousSorting_ProcessMode")
        Me.ultraComboEditorSyncrhonousSorting_ProcessMode.Name = "ultraComboEditorSyncrhonousSorting_ProcessMode"
        '
        'ultraLabel13
        '
        resources.ApplyResources(Me.ultraLabel13, "ultraLabel13")
        Me.ultraLabel13.Name = "ultraLabel13"
        '
        'ultraGridSyncrhonousSorting
        '
        resources.ApplyResources(Me.ultraGridSyncrhonousSorting, "ultraGridSyncrhonousSorting")
        Appearance17.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance17.BackColor2 = System.Drawing.Color.White
        Appearance17.BackHatchStyle = Infragistics.Win.BackHatchStyle.LightHorizontal
        Me.ultraGridSyncrhonousSorting.DisplayLayout.Appearance = Appearance17
        Appearance18.BackColor = System.Drawing.Color.White
        Me.ultraGridSyncrhonousSorting.DisplayLayout.GroupByBox.Appearance = Appearance18
        Me.ultraGridSyncrhonousSorting.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance19.BackColor = System.Drawing.Color.White
        Me.ultraGridSyncrhonousSorting.DisplayLayout.GroupByBox.PromptAppearance = Appearance19
        Me.ultraGridSyncrhonousSorting.DisplayLayout.InterBandSpacing = 10
        Me.ultraGridSyncrhonousSorting.DisplayLayout.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.ultraGridSyncrhonousSorting.DisplayLayout.Override.BorderStyleRowSelector = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance20.BackColor = System.Drawing.Color.Transparent
        Me.ultraGridSyncrhonousSorting.DisplayLayout.Override.CardAreaAppearance = Appearance20
        Appearance21.BackColor = System.Drawing.Color.LightYellow
        Appearance21.BackColor2 = System.Drawing.Color.PaleGoldenrod
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.ultraGridSyncrhonousSorting.DisplayLayout.Override.CellAppearance = Appearance21
        Appearance22.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance22.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance22.FontData.SizeInPoints = CType(resources.GetObject("resource.SizeInPoints2"), Single)
        Appearance22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance22.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ultraGridSyncrhonousSorting.DisplayLayout.Override.HeaderAppearance = Appearance22
        Appearance23.BackColor = System.Drawing.Color.Transparent
        Appearance23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ultraGridSyncrhonousSorting.DisplayLayout.Override.RowSelectorAppearance = Appearance23
        Me.ultraGridSyncrhonousSorting.DisplayLayout.Override.RowSelectorWidth = 10
        Appearance24.BackColor = System.Drawing.Color.Navy
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance24.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance24.ForeColor = System.Drawing.Color.White
        Me.ultraGridSyncrhonousSorting.DisplayLayout.Override.SelectedRowAppearance = Appearance24
        Me.ultraGridSyncrhonousSorting.DisplayLayout.RowConnectorColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ultraGridSyncrhonousSorting.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.ultraGridSyncrhonousSorting.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ultraGridSyncrhonousSorting.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ultraGridSyncrhonousSorting.DisplayLayout.UseFixedHeaders = True
        Me.ultraGridSyncrhonousSorting.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ultraGridSyncrhonousSorting.Name = "ultraGridSyncrhonousSorting"
        '
        'ultraLabel12
        '
        resources.ApplyResources(Me.ultraLabel12, "ultraLabel12")
        Me.ultraLabel12.Name = "ultraLabel12"
        '
        'ultraTabPage_Main_RowSelectorHeader
        '
        Me.ultraTabPage_Main_RowSelectorHeader.Controls.Add(Me.ultraButtonRowSelectorHeaderAppearance)
        Me.ultraTabPage_Main_RowSelectorHeader.Controls.Add(Me.ultraComboEditorRowSelectorHeaderStyle)
        Me.ultraTabPage_Main_RowSelectorHeader.Controls.Add(Me.ultraLabel9)
        Me.ultraTabPage_Main_RowSelectorHeader.Controls.Add(Me.ultraGridRowSelectorHeaderStyle)
        Me.ultraTabPage_Main_RowSelectorHeader.Controls.Add(Me.ultraLabel10)
        resources.ApplyResources(Me.ultraTabPage_Main_RowSelectorHeader, "ultraTabPage_Main_RowSelectorHeader")
        Me.ultraTabPage_Main_RowSelectorHeader.Name = "ultraTabPage_Main_RowSelectorHeader"
        '
        'ultraButtonRowSelectorHeaderAppearance
        '
        resources.ApplyResources(Me.ultraButtonRowSelectorHeaderAppearance, "ultraButtonRowSelectorHeaderAppearance")
        Me.ultraButtonRowSelectorHeaderAppearance.Name = "ultraButtonRowSelectorHeaderAppearance"
        '
        'ultraComboEditorRowSelectorHeaderStyle
        '
        Me.ultraComboEditorRowSelectorHeaderStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        resources.ApplyResources(Me.ultraComboEditorRowSelectorHeaderStyle, "ultraComboEditorRowSelectorHeaderStyle")
        Me.ultraComboEditorRowSelectorHeaderStyle.Name = "ultraComboEditorRowSelectorHeaderStyle"
        '
        'ultraLabel9
        '
        resources.ApplyResources(Me.ultraLabel9, "ultraLabel9")
        Me.ultraLabel9.Name = "ultraLabel9"
        '
        'ultraGridRowSelectorHeaderStyle
        '
        resources.ApplyResources(Me.ultraGridRowSelectorHeaderStyle, "ultraGridRowSelectorHeaderStyle")
        Appearance25.BackColor = System.Drawing.Color.White
        Me.ultraGridRowSelectorHeaderStyle.DisplayLayout.Appearance = Appearance25
        Me.ultraGridRowSelectorHeaderStyle.DisplayLayout.InterBandSpacing = 10
        Appearance26.BackColor = System.Drawing.SystemColors.Control
        Appearance26.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ultraGridRowSelectorHeaderStyle.DisplayLayout.Override.HeaderAppearance = Appearance26
        Me.ultraGridRowSelectorHeaderStyle.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance27.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.ultraGridRowSelectorHeaderStyle.DisplayLayout.Override.RowSelectorAppearance = Appearance27
        Appearance28.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.ultraGridRowSelectorHeaderStyle.DisplayLayout.Override.SelectedRowAppearance = Appearance28
        Me.ultraGridRowSelectorHeaderStyle.DisplayLayout.RowConnectorColor = System.Drawing.SystemColors.ControlDarkDark
        Me.ultraGridRowSelectorHeaderStyle.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Dashed
        Me.ultraGridRowSelectorHeaderStyle.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ultraGridRowSelectorHeaderStyle.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ultraGridRowSelectorHeaderStyle.DisplayLayout.UseFixedHeaders = True
        Me.ultraGridRowSelectorHeaderStyle.Name = "ultraGridRowSelectorHeaderStyle"
        '
        'ultraLabel10
        '
        resources.ApplyResources(Me.ultraLabel10, "ultraLabel10")
        Me.ultraLabel10.Name = "ultraLabel10"
        '
        'ultraTabPage_Main_PrintDocument
        '
        Me.ultraTabPage_Main_PrintDocument.Controls.Add(Me.ultraButton_ShowPrintDialog)
        Me.ultraTabPage_Main_PrintDocument.Controls.Add(Me.ultraGroupBoxUltraGridPrintDocument)
        Me.ultraTabPage_Main_PrintDocument.Controls.Add(Me.ultraGridPrintGrid)
        Me.ultraTabPage_Main_PrintDocument.Controls.Add(Me.ultraLabel16)
        resources.ApplyResources(Me.ultraTabPage_Main_PrintDocument, "ultraTabPage_Main_PrintDocument")
        Me.ultraTabPage_Main_PrintDocument.Name = "ultraTabPage_Main_PrintDocument"
        '
        'ultraButton_ShowPrintDialog
        '
        resources.ApplyResources(Me.ultraButton_ShowPrintDialog, "ultraButton_ShowPrintDialog")
        Me.ultraButton_ShowPrintDialog.Name = "ultraButton_ShowPrintDialog"
        '
        'ultraGroupBoxUltraGridPrintDocument
        '
        Me.ultraGroupBoxUltraGridPrintDocument.Controls.Add(Me.ultraTabControl_PrintSettings)
        resources.ApplyResources(Me.ultraGroupBoxUltraGridPrintDocument, "ultraGroupBoxUltraGridPrintDocument")
        Me.ultraGroupBoxUltraGridPrintDocument.Name = "ultraGroupBoxUltraGridPrintDocument"
        Me.ultraGroupBoxUltraGridPrintDocument.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'ultraTabControl_PrintSettings
        '
        Me.ultraTabControl_PrintSettings.Controls.Add(Me.ultraTabSharedControlsPage2)
        Me.ultraTabControl_PrintSettings.Controls.Add(Me.ultraTabPage_PrintSettings_PrintDocument)
        Me.ultraTabControl_PrintSettings.Controls.Add(Me.ultraTabPage_PrintSettings_PrintDialog)
        Me.ultraTabControl_PrintSettings.Controls.Add(Me.ultraTabPage_PrintSettings_PrintGrid)
        resources.ApplyResources(Me.ultraTabControl_PrintSettings, "ultraTabControl_PrintSettings")
        Me.ultraTabControl_PrintSettings.Name = "ultraTabControl_PrintSettings"
        Me.ultraTabControl_PrintSettings.ScrollButtons = Infragistics.Win.UltraWinTabs.TabScrollButtons.None
        Me.ultraTabControl_PrintSettings.SharedControlsPage = Me.ultraTabSharedControlsPage2
        Me.ultraTabControl_PrintSettings.ShowTabListButton = Infragistics.Win.DefaultableBoolean.False
        Me.ultraTabControl_PrintSettings.TabLayoutStyle = Infragistics.Win.UltraWinTabs.TabLayoutStyle.SingleRowFixed
        Me.ultraTabControl_PrintSettings.TabPadding = New System.Drawing.Size(0, 0)
        Me.ultraTabControl_PrintSettings.TabPageMargins.Bottom = 0
        Me.ultraTabControl_PrintSettings.TabPageMargins.Left = 0
        Me.ultraTabControl_PrintSettings.TabPageMargins.Right = 0
        Me.ultraTabControl_PrintSettings.TabPageMargins.Top = 0
        UltraTab1.TabPage = Me.ultraTabPage_PrintSettings_PrintDocument
        resources.ApplyResources(UltraTab1, "UltraTab1")
        UltraTab1.ForceApplyResources = ""
        UltraTab2.TabPage = Me.ultraTabPage_PrintSettings_PrintDialog
        resources.ApplyResources(UltraTab2, "UltraTab2")
        UltraTab2.ForceApplyResources = ""
        UltraTab3.TabPage = Me.ultraTabPage_PrintSettings_PrintGrid
        resources.ApplyResources(UltraTab3, "UltraTab3")
        UltraTab3.ForceApplyResources = ""
        Me.ultraTabControl_PrintSettings.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3})
        Me.ultraTabControl_PrintSettings.TabsPerRow = 1
        Me.ultraTabControl_PrintSettings.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'ultraTabSharedControlsPage2
        '
        resources.ApplyResources(Me.ultraTabSharedControlsPage2, "ultraTabSharedControlsPage2")
        Me.ultraTabSharedControlsPage2.Name = "ultraTabSharedControlsPage2"
        '
        'ultraLabel16
        '
        resources.ApplyResources(Me.ultraLabel16, "ultraLabel16")
        Me.ultraLabel16.Name = "ultraLabel16"
        '
        'ultraTabPage_Main_LimitToList
        '
        Me.ultraTabPage_Main_LimitToList.Controls.Add(Me.ultraTextEditorLimitToList_EventLog)
        Me.ultraTabPage_Main_LimitToList.Controls.Add(Me.ultraButtonLimitToList_Btn1)
        Me.ultraTabPage_Main_LimitToList.Controls.Add(Me.ultraCheckEditorLimitToList_RetainFocus)
        Me.ultraTabPage_Main_LimitToList.Controls.Add(Me.ultraCheckEditorLimitToList_Enable)
        Me.ultraTabPage_Main_LimitToList.Controls.Add(Me.ultraLabel5)
        Me.ultraTabPage_Main_LimitToList.Controls.Add(Me.ultraComboLimitToList)
        Me.ultraTabPage_Main_LimitToList.Controls.Add(Me.ultraLabel6)
        resources.ApplyResources(Me.ultraTabPage_Main_LimitToList, "ultraTabPage_Main_LimitToList")
        Me.ultraTabPage_Main_LimitToList.Name = "ultraTabPage_Main_LimitToList"
        '
        'ultraTextEditorLimitToList_EventLog
        '
        Me.ultraTextEditorLimitToList_EventLog.AlwaysInEditMode = True
        resources.ApplyResources(Me.ultraTextEditorLimitToList_EventLog, "ultraTextEditorLimitToList_EventLog")
        Me.ultraTextEditorLimitToList_EventLog.Name = "ultraTextEditorLimitToList_EventLog"
        Me.ultraTextEditorLimitToList_EventLog.Scrollbars = System.Windows.Forms.ScrollBars.Both
        '
        'ultraButtonLimitToList_Btn1
        '
        resources.ApplyResources(Me.ultraButtonLimitToList_Btn1, "ultraButtonLimitToList_Btn1")
        Me.ultraButtonLimitToList_Btn1.Name = "ultraButtonLimitToList_Btn1"
        '
        'ultraCheckEditorLimitToList_RetainFocus
        '
        Me.ultraCheckEditorLimitToList_RetainFocus.Checked = True
        Me.ultraCheckEditorLimitToList_RetainFocus.CheckState = System.Windows.Forms.CheckState.Checked
        resources.ApplyResources(Me.ultraCheckEditorLimitToList_RetainFocus, "ultraCheckEditorLimitToList_RetainFocus")
        Me.ultraCheckEditorLimitToList_RetainFocus.Name = "ultraCheckEditorLimitToList_RetainFocus"
        '
        'ultraCheckEditorLimitToList_Enable
        '
        Me.ultraCheckEditorLimitToList_Enable.Checked = True
        Me.ultraCheckEditorLimitToList_Enable.CheckState = System.Windows.Forms.CheckState.Checked
        resources.ApplyResources(Me.ultraCheckEditorLimitToList_Enable, "ultraCheckEditorLimitToList_Enable")
        Me.ultraCheckEditorLimitToList_Enable.Name = "ultraCheckEditorLimitToList_Enable"
        '
        'ultraLabel5
        '
        resources.ApplyResources(Me.ultraLabel5, "ultraLabel5")
        Me.ultraLabel5.Name = "ultraLabel5"
        '
        'ultraComboLimitToList
        '
        Me.ultraComboLimitToList.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ultraComboLimitToList.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        resources.ApplyResources(Me.ultraComboLimitToList, "ultraComboLimitToList")
        Me.ultraComboLimitToList.Name = "ultraComboLimitToList"
        '
        'ultraLabel6
        '
        resources.ApplyResources(Me.ultraLabel6, "ultraLabel6")
        Me.ultraLabel6.Name = "ultraLabel6"
        '
        'ultraTabPage_Main_CellColSizing
        '
        Me.ultraTabPage_Main_CellColSizing.Controls.Add(Me.ultraComboEditorColumnSizingArea)
        Me.ultraTabPage_Main_CellColSizing.Controls.Add(Me.ultraLabel8)
        Me.ultraTabPage_Main_CellColSizing.Controls.Add(Me.ultraGridColumnSizingArea)
        Me.ultraTabPage_Main_CellColSizing.Controls.Add(Me.ultraLabel7)
        resources.ApplyResources(Me.ultraTabPage_Main_CellColSizing, "ultraTabPage_Main_CellColSizing")
        Me.ultraTabPage_Main_CellColSizing.Name = "ultraTabPage_Main_CellColSizing"
        '
        'ultraComboEditorColumnSizingArea
        '
        Me.ultraComboEditorColumnSizingArea.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        resources.ApplyResources(Me.ultraComboEditorColumnSizingArea, "ultraComboEditorColumnSizingArea")
        Me.ultraComboEditorColumnSizingArea.Name = "ultraComboEditorColumnSizingArea"
        '
        'ultraLabel8
        '
        resources.ApplyResources(Me.ultraLabel8, "ultraLabel8")
        Me.ultraLabel8.Name = "ultraLabel8"
        '
        'ultraGridColumnSizingArea
        '
        resources.ApplyResources(Me.ultraGridColumnSizingArea, "ultraGridColumnSizingArea")
        Appearance29.BackColor = System.Drawing.Color.White
        Appearance29.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.ultraGridColumnSizingArea.DisplayLayout.Appearance = Appearance29
        Me.ultraGridColumnSizingArea.DisplayLayout.InterBandSpacing = 10
        Appearance30.BackColor = System.Drawing.Color.Transparent
        Me.ultraGridColumnSizingArea.DisplayLayout.Override.CardAreaAppearance = Appearance30
        Appearance31.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(249, Byte), Integer))
        Appearance31.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance31.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Appearance31, "Appearance31")
        Appearance31.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ultraGridColumnSizingArea.DisplayLayout.Override.HeaderAppearance = Appearance31
        Me.ultraGridColumnSizingArea.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance32.BorderColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.ultraGridColumnSizingArea.DisplayLayout.Override.RowAppearance = Appearance32
        Appearance33.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(249, Byte), Integer))
        Appearance33.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.ultraGridColumnSizingArea.DisplayLayout.Override.RowSelectorAppearance = Appearance33
        Me.ultraGridColumnSizingArea.DisplayLayout.Override.RowSelectorWidth = 12
        Appearance34.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance34.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(249, Byte), Integer))
        Appearance34.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance34.ForeColor = System.Drawing.Color.Black
        Me.ultraGridColumnSizingArea.DisplayLayout.Override.SelectedRowAppearance = Appearance34
        Me.ultraGridColumnSizingArea.DisplayLayout.RowConnectorColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.ultraGridColumnSizingArea.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.ultraGridColumnSizingArea.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ultraGridColumnSizingArea.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ultraGridColumnSizingArea.DisplayLayout.UseFixedHeaders = True
        Me.ultraGridColumnSizingArea.Name = "ultraGridColumnSizingArea"
        '
        'ultraLabel7
        '
        resources.ApplyResources(Me.ultraLabel7, "ultraLabel7")
        Me.ultraLabel7.Name = "ultraLabel7"
        '
        'ultraTabPage_Main_CardViewVertScrollbar
        '
        Me.ultraTabPage_Main_CardViewVertScrollbar.Controls.Add(Me.ultraOptionSetCardVertScrollbar_CardViewBand)
        Me.ultraTabPage_Main_CardViewVertScrollbar.Controls.Add(Me.ultraLabel17)
        Me.ultraTabPage_Main_CardViewVertScrollbar.Controls.Add(Me.ultraGridCardVertScrollbar)
        Me.ultraTabPage_Main_CardViewVertScrollbar.Controls.Add(Me.ultraLabel2)
        resources.ApplyResources(Me.ultraTabPage_Main_CardViewVertScrollbar, "ultraTabPage_Main_CardViewVertScrollbar")
        Me.ultraTabPage_Main_CardViewVertScrollbar.Name = "ultraTabPage_Main_CardViewVertScrollbar"
        '
        'ultraOptionSetCardVertScrollbar_CardViewBand
        '
        Me.ultraOptionSetCardVertScrollbar_CardViewBand.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.ultraOptionSetCardVertScrollbar_CardViewBand.ItemSpacingHorizontal = 5
        Me.ultraOptionSetCardVertScrollbar_CardViewBand.ItemSpacingVertical = 4
        resources.ApplyResources(Me.ultraOptionSetCardVertScrollbar_CardViewBand, "ultraOptionSetCardVertScrollbar_CardViewBand")
        Me.ultraOptionSetCardVertScrollbar_CardViewBand.Name = "ultraOptionSetCardVertScrollbar_CardViewBand"
        '
        'ultraLabel17
        '
        resources.ApplyResources(Me.ultraLabel17, "ultraLabel17")
        Me.ultraLabel17.Name = "ultraLabel17"
        '
        'ultraGridCardVertScrollbar
        '
        resources.ApplyResources(Me.ultraGridCardVertScrollbar, "ultraGridCardVertScrollbar")
        Appearance35.BackColor = System.Drawing.Color.White
        Appearance35.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(199, Byte), Integer))
        Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.ultraGridCardVertScrollbar.DisplayLayout.Appearance = Appearance35
        Me.ultraGridCardVertScrollbar.DisplayLayout.InterBandSpacing = 10
        Me.ultraGridCardVertScrollbar.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnTop
        Appearance36.BackColor = System.Drawing.Color.Transparent
        Me.ultraGridCardVertScrollbar.DisplayLayout.Override.CardAreaAppearance = Appearance36
        Appearance37.BackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(199, Byte), Integer))
        Appearance37.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(131, Byte), Integer))
        Appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance37.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Appearance37, "Appearance37")
        Appearance37.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ultraGridCardVertScrollbar.DisplayLayout.Override.HeaderAppearance = Appearance37
        Me.ultraGridCardVertScrollbar.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance38.BorderColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(131, Byte), Integer))
        Me.ultraGridCardVertScrollbar.DisplayLayout.Override.RowAppearance = Appearance38
        Appearance39.BackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(199, Byte), Integer))
        Appearance39.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(131, Byte), Integer))
        Appearance39.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.ultraGridCardVertScrollbar.DisplayLayout.Override.RowSelectorAppearance = Appearance39
        Me.ultraGridCardVertScrollbar.DisplayLayout.Override.RowSelectorWidth = 12
        Appearance41.BackColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(131, Byte), Integer))
        Appearance41.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(199, Byte), Integer))
        Appearance41.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance41.ForeColor = System.Drawing.Color.Black
        Me.ultraGridCardVertScrollbar.DisplayLayout.Override.SelectedRowAppearance = Appearance41
        Me.ultraGridCardVertScrollbar.DisplayLayout.RowConnectorColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(131, Byte), Integer))
        Me.ultraGridCardVertScrollbar.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.ultraGridCardVertScrollbar.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ultraGridCardVertScrollbar.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ultraGridCardVertScrollbar.Name = "ultraGridCardVertScrollbar"
        '
        'ultraLabel2
        '
        resources.ApplyResources(Me.ultraLabel2, "ultraLabel2")
        Me.ultraLabel2.Name = "ultraLabel2"
        '
        'ultraTabPage_Main_ComboSorting
        '
        Me.ultraTabPage_Main_ComboSorting.Controls.Add(Me.ultraCheckEditorSortInUC_EnableColResizing)
        Me.ultraTabPage_Main_ComboSorting.Controls.Add(Me.ultraCheckEditorSortInUC_EnableFiltering)
        Me.ultraTabPage_Main_ComboSorting.Controls.Add(Me.ultraCheckEditorSortInUC_EnableSorting)
        Me.ultraTabPage_Main_ComboSorting.Controls.Add(Me.ultraCheckEditorSortInUC_AutoFit)
        Me.ultraTabPage_Main_ComboSorting.Controls.Add(Me.ultraDropDownSortInUC)
        Me.ultraTabPage_Main_ComboSorting.Controls.Add(Me.ultraLabel4)
        Me.ultraTabPage_Main_ComboSorting.Controls.Add(Me.ultraGridSortInUC)
        Me.ultraTabPage_Main_ComboSorting.Controls.Add(Me.ultraComboSortInUC)
        Me.ultraTabPage_Main_ComboSorting.Controls.Add(Me.ultraLabel3)
        resources.ApplyResources(Me.ultraTabPage_Main_ComboSorting, "ultraTabPage_Main_ComboSorting")
        Me.ultraTabPage_Main_ComboSorting.Name = "ultraTabPage_Main_ComboSorting"
        '
        'ultraCheckEditorSortInUC_EnableColResizing
        '
        Me.ultraCheckEditorSortInUC_EnableColResizing.Checked = True
        Me.ultraCheckEditorSortInUC_EnableColResizing.CheckState = System.Windows.Forms.CheckState.Checked
        resources.ApplyResources(Me.ultraCheckEditorSortInUC_EnableColResizing, "ultraCheckEditorSortInUC_EnableColResizing")
        Me.ultraCheckEditorSortInUC_EnableColResizing.Name = "ultraCheckEditorSortInUC_EnableColResizing"
        '
        'ultraCheckEditorSortInUC_EnableFiltering
        '
        Me.ultraCheckEditorSortInUC_EnableFiltering.Checked = True
        Me.ultraCheckEditorSortInUC_EnableFiltering.CheckState = System.Windows.Forms.CheckState.Checked
        resources.ApplyResources(Me.ultraCheckEditorSortInUC_EnableFiltering, "ultraCheckEditorSortInUC_EnableFiltering")
        Me.ultraCheckEditorSortInUC_EnableFiltering.Name = "ultraCheckEditorSortInUC_EnableFiltering"
        '
        'ultraCheckEditorSortInUC_EnableSorting
        '
        Me.ultraCheckEditorSortInUC_EnableSorting.Checked = True
        Me.ultraCheckEditorSortInUC_EnableSorting.CheckState = System.Windows.Forms.CheckState.Checked
        resources.ApplyResources(Me.ultraCheckEditorSortInUC_EnableSorting, "ultraCheckEditorSortInUC_EnableSorting")
        Me.ultraCheckEditorSortInUC_EnableSorting.Name = "ultraCheckEditorSortInUC_EnableSorting"
        '
        'ultraCheckEditorSortInUC_AutoFit
        '
        Me.ultraCheckEditorSortInUC_AutoFit.Checked = True
        Me.ultraCheckEditorSortInUC_AutoFit.CheckState = System.Windows.Forms.CheckState.Checked
        resources.ApplyResources(Me.ultraCheckEditorSortInUC_AutoFit, "ultraCheckEditorSortInUC_AutoFit")
        Me.ultraCheckEditorSortInUC_AutoFit.Name = "ultraCheckEditorSortInUC_AutoFit"
        '
        'ultraDropDownSortInUC
        '
        Appearance42.BackColor = System.Drawing.Color.White
        Me.ultraDropDownSortInUC.DisplayLayout.Appearance = Appearance42
        Me.ultraDropDownSortInUC.DisplayLayout.InterBandSpacing = 10
        Appearance44.BackColor = System.Drawing.Color.Transparent
        Me.ultraDropDownSortInUC.DisplayLayout.Override.CardAreaAppearance = Appearance44
        Appearance45.BorderColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.ultraDropDownSortInUC.DisplayLayout.Override.RowAppearance = Appearance45
        Appearance46.BackColor = System.Drawing.Color.FromArgb(CType(CType(61, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance46.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(208, Byte), Integer))
        Appearance46.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.ultraDropDownSortInUC.DisplayLayout.Override.RowSelectorAppearance = Appearance46
        Me.ultraDropDownSortInUC.DisplayLayout.Override.RowSelectorWidth = 12
        Me.ultraDropDownSortInUC.DisplayLayout.RowConnectorColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.ultraDropDownSortInUC.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.ultraDropDownSortInUC.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ultraDropDownSortInUC.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        resources.ApplyResources(Me.ultraDropDownSortInUC, "ultraDropDownSortInUC")
        Me.ultraDropDownSortInUC.Name = "ultraDropDownSortInUC"
        '
        'ultraLabel4
        '
        resources.ApplyResources(Me.ultraLabel4, "ultraLabel4")
        Me.ultraLabel4.Name = "ultraLabel4"
        '
        'ultraGridSortInUC
        '
        resources.ApplyResources(Me.ultraGridSortInUC, "ultraGridSortInUC")
        Appearance47.BackColor = System.Drawing.Color.White
        Me.ultraGridSortInUC.DisplayLayout.Appearance = Appearance47
        Me.ultraGridSortInUC.DisplayLayout.InterBandSpacing = 10
        Appearance48.BackColor = System.Drawing.Color.Transparent
        Me.ultraGridSortInUC.DisplayLayout.Override.CardAreaAppearance = Appearance48
        Appearance49.BackColor = System.Drawing.Color.FromArgb(CType(CType(61, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance49.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(208, Byte), Integer))
        Appearance49.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance49.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Appearance49, "Appearance47")
        Appearance49.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ultraGridSortInUC.DisplayLayout.Override.HeaderAppearance = Appearance49
        Me.ultraGridSortInUC.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance50.BorderColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.ultraGridSortInUC.DisplayLayout.Override.RowAppearance = Appearance50
        Appearance51.BackColor = System.Drawing.Color.FromArgb(CType(CType(61, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance51.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(208, Byte), Integer))
        Appearance51.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.ultraGridSortInUC.DisplayLayout.Override.RowSelectorAppearance = Appearance51
        Me.ultraGridSortInUC.DisplayLayout.Override.RowSelectorWidth = 12
        Appearance52.BackColor = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(226, Byte), Integer))
        Appearance52.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(254, Byte), Integer))
        Appearance52.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance52.ForeColor = System.Drawing.Color.Black
        Me.ultraGridSortInUC.DisplayLayout.Override.SelectedRowAppearance = Appearance52
        Me.ultraGridSortInUC.DisplayLayout.RowConnectorColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.ultraGridSortInUC.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.ultraGridSortInUC.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ultraGridSortInUC.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ultraGridSortInUC.Name = "ultraGridSortInUC"
        '
        'ultraComboSortInUC
        '
        Appearance53.BackColor = System.Drawing.Color.White
        Me.ultraComboSortInUC.DisplayLayout.Appearance = Appearance53
        Me.ultraComboSortInUC.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.ultraComboSortInUC.DisplayLayout.InterBandSpacing = 10
        Appearance54.BackColor = System.Drawing.Color.Transparent
        Me.ultraComboSortInUC.DisplayLayout.Override.CardAreaAppearance = Appearance54
        Appearance55.BorderColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.ultraComboSortInUC.DisplayLayout.Override.RowAppearance = Appearance55
        Appearance56.BackColor = System.Drawing.Color.FromArgb(CType(CType(61, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance56.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(208, Byte), Integer))
        Appearance56.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.ultraComboSortInUC.DisplayLayout.Override.RowSelectorAppearance = Appearance56
        Me.ultraComboSortInUC.DisplayLayout.Override.RowSelectorWidth = 12
        Me.ultraComboSortInUC.DisplayLayout.RowConnectorColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.ultraComboSortInUC.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.ultraComboSortInUC.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ultraComboSortInUC.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        resources.ApplyResources(Me.ultraComboSortInUC, "ultraComboSortInUC")
        Me.ultraComboSortInUC.Name = "ultraComboSortInUC"
        '
        'ultraLabel3
        '
        resources.ApplyResources(Me.ultraLabel3, "ultraLabel3")
        Me.ultraLabel3.Name = "ultraLabel3"
        '
        'ultraTabControl_Main
        '
        Appearance57.BackColor = System.Drawing.SystemColors.Control
        Appearance57.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.ultraTabControl_Main.ClientAreaAppearance = Appearance57
        Me.ultraTabControl_Main.Controls.Add(Me.ultraTabSharedControlsPage1)
        Me.ultraTabControl_Main.Controls.Add(Me.ultraTabPage_Main_CardViewVertScrollbar)
        Me.ultraTabControl_Main.Controls.Add(Me.ultraTabPage_Main_ComboSorting)
        Me.ultraTabControl_Main.Controls.Add(Me.ultraTabPage_Main_LimitToList)
        Me.ultraTabControl_Main.Controls.Add(Me.ultraTabPage_Main_ComboButtons)
        Me.ultraTabControl_Main.Controls.Add(Me.ultraTabPage_Main_SyncSort)
        Me.ultraTabControl_Main.Controls.Add(Me.ultraTabPage_Main_CardCompressEvents)
        Me.ultraTabControl_Main.Controls.Add(Me.ultraTabPage_Main_RowSelectorHeader)
        Me.ultraTabControl_Main.Controls.Add(Me.ultraTabPage_Main_CellColSizing)
        Me.ultraTabControl_Main.Controls.Add(Me.ultraTabPage_Main_HideHeaderRowLayout)
        Me.ultraTabControl_Main.Controls.Add(Me.ultraTabPage_Main_PrintDocument)
        resources.ApplyResources(Me.ultraTabControl_Main, "ultraTabControl_Main")
        Me.ultraTabControl_Main.InterRowSpacing = New Infragistics.Win.DefaultableInteger(2)
        Me.ultraTabControl_Main.MaxVisibleTabRows = 5
        Me.ultraTabControl_Main.Name = "ultraTabControl_Main"
        Me.ultraTabControl_Main.SharedControlsPage = Me.ultraTabSharedControlsPage1
        Me.ultraTabControl_Main.ShowPartialTabs = Infragistics.Win.DefaultableBoolean.True
        Me.ultraTabControl_Main.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2007Ribbon
        Me.ultraTabControl_Main.TabLayoutStyle = Infragistics.Win.UltraWinTabs.TabLayoutStyle.MultiRowTabsPerRow
        UltraTab4.TabPage = Me.ultraTabPage_Main_ComboButtons
        resources.ApplyResources(UltraTab4, "UltraTab4")
        UltraTab4.ForceApplyResources = ""
        UltraTab5.TabPage = Me.ultraTabPage_Main_CardCompressEvents
        resources.ApplyResources(UltraTab5, "UltraTab5")
        UltraTab5.ForceApplyResources = ""
        UltraTab6.TabPage = Me.ultraTabPage_Main_HideHeaderRowLayout
        resources.ApplyResources(UltraTab6, "UltraTab6")
        UltraTab6.ForceApplyResources = ""
        UltraTab7.TabPage = Me.ultraTabPage_Main_SyncSort
        resources.ApplyResources(UltraTab7, "UltraTab7")
        UltraTab7.ForceApplyResources = ""
        UltraTab8.TabPage = Me.ultraTabPage_Main_RowSelectorHeader
        resources.ApplyResources(UltraTab8, "UltraTab8")
        UltraTab8.ForceApplyResources = ""
        UltraTab9.TabPage = Me.ultraTabPage_Main_PrintDocument
        resources.ApplyResources(UltraTab9, "UltraTab9")
        UltraTab9.ForceApplyResources = ""
        UltraTab10.TabPage = Me.ultraTabPage_Main_LimitToList
        resources.ApplyResources(UltraTab10, "UltraTab10")
        UltraTab10.ForceApplyResources = ""
        UltraTab11.TabPage = Me.ultraTabPage_Main_CellColSizing
        resources.ApplyResources(UltraTab11, "UltraTab11")
        UltraTab11.ForceApplyResources = ""
        UltraTab12.TabPage = Me.ultraTabPage_Main_CardViewVertScrollbar
        resources.ApplyResources(UltraTab12, "UltraTab12")
        UltraTab12.ForceApplyResources = ""
        UltraTab13.TabPage = Me.ultraTabPage_Main_ComboSorting
        resources.ApplyResources(UltraTab13, "UltraTab13")
        UltraTab13.ForceApplyResources = ""
        Me.ultraTabControl_Main.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab4, UltraTab5, UltraTab6, UltraTab7, UltraTab8, UltraTab9, UltraTab10, UltraTab11, UltraTab12, UltraTab13})
        Me.ultraTabControl_Main.TabsPerRow = 2
        Me.ultraTabControl_Main.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'ultraTabSharedControlsPage1
        '
        resources.ApplyResources(Me.ultraTabSharedControlsPage1, "ultraTabSharedControlsPage1")
        Me.ultraTabSharedControlsPage1.Name = "ultraTabSharedControlsPage1"
        '
        'btnTitle
        '
        resources.ApplyResources(Me.btnTitle, "btnTitle")
        Me.btnTitle.Name = "btnTitle"
        '
        'frm51MiscFeatures
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.ultraTabControl_Main)
        Me.Controls.Add(Me.btnTitle)
        Me.Name = "frm51MiscFeatures"
        Me.ultraTabPage_PrintSettings_PrintDocument.ResumeLayout(False)
        CType(Me.ultraGridPrintGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabPage_PrintSettings_PrintDialog.ResumeLayout(False)
        Me.ultraTabPage_PrintSettings_PrintGrid.ResumeLayout(False)
        Me.ultraTabPage_Main_ComboButtons.ResumeLayout(False)
        Me.ultraTabPage_Main_ComboButtons.PerformLayout()
        CType(Me.ultraComboCustomButtons, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabPage_Main_CardCompressEvents.ResumeLayout(False)
        CType(Me.ultraCheckEditorCardCompressedStateChange_PreventCollapsing, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraCheckEditorCardCompressedStateChange_PreventExpanding, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraGridCardCompressedStateChange, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabPage_Main_HideHeaderRowLayout.ResumeLayout(False)
        CType(Me.ultraGridRowLayoutLabelPosition, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraDataSource_RowLayoutLabelPositionGridDS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabPage_Main_SyncSort.ResumeLayout(False)
        Me.ultraTabPage_Main_SyncSort.PerformLayout()
        CType(Me.ultraCheckEditorSyncrhonousSorting_ShowWaitCursor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraComboEditorSyncrhonousSorting_ProcessMode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraGridSyncrhonousSorting, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabPage_Main_RowSelectorHeader.ResumeLayout(False)
        Me.ultraTabPage_Main_RowSelectorHeader.PerformLayout()
        CType(Me.ultraComboEditorRowSelectorHeaderStyle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraGridRowSelectorHeaderStyle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabPage_Main_PrintDocument.ResumeLayout(False)
        CType(Me.ultraGroupBoxUltraGridPrintDocument, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBoxUltraGridPrintDocument.ResumeLayout(False)
        CType(Me.ultraTabControl_PrintSettings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabControl_PrintSettings.ResumeLayout(False)
        Me.ultraTabPage_Main_LimitToList.ResumeLayout(False)
        Me.ultraTabPage_Main_LimitToList.PerformLayout()
        CType(Me.ultraTextEditorLimitToList_EventLog, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraCheckEditorLimitToList_RetainFocus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraCheckEditorLimitToList_Enable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraComboLimitToList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabPage_Main_CellColSizing.ResumeLayout(False)
        Me.ultraTabPage_Main_CellColSizing.PerformLayout()
        CType(Me.ultraComboEditorColumnSizingArea, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraGridColumnSizingArea, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabPage_Main_CardViewVertScrollbar.ResumeLayout(False)
        CType(Me.ultraOptionSetCardVertScrollbar_CardViewBand, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraGridCardVertScrollbar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabPage_Main_ComboSorting.ResumeLayout(False)
        Me.ultraTabPage_Main_ComboSorting.PerformLayout()
        CType(Me.ultraCheckEditorSortInUC_EnableColResizing, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraCheckEditorSortInUC_EnableFiltering, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraCheckEditorSortInUC_EnableSorting, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraCheckEditorSortInUC_AutoFit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraDropDownSortInUC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraGridSortInUC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraComboSortInUC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraTabControl_Main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabControl_Main.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
