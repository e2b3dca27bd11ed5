Imports Microsoft.VisualBasic
Namespace SamplesExplorer
Partial Class frmSummaries52
    Inherits System.Windows.Forms.Form

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSummaries52))
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraDataColumn1 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("ID")
        Dim UltraDataColumn2 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Category 1")
        Dim UltraDataColumn3 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Category 2")
        Dim UltraDataColumn4 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Price")
        Dim UltraDataColumn5 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Units")
        Dim UltraDataColumn6 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Total")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ID", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Category 1")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Category 2")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Price")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Units")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Total")
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.ultraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.ultraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ultraGridSummaryDisplayArea = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.ultraLabelGroupBySummaryDisplayStyle = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraComboEditorGroupBySummaryDisplayStyle = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ultraCheckEditorSingleBand = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.ultraCheckEditorOutlookGroupBy = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.ultraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.ultraGroupBoxSummaryFooterCaption = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ultraLabel8 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraComboEditorSummaryFooterCaptionBorderStyle = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ultraCheckEditorSummaryFooterCaption = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.ultraTextEditorSummaryFooterCaption = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.ultraLabel7 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraButtonSummaryAreaCaptionAppearance = New Infragistics.Win.Misc.UltraButton()
        Me.ultraGroupBox4 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ultraLabel6 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraComboEditorSummaryValueBorderStyle = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ultraButtonGroupByRowSummaryValueAppearance = New Infragistics.Win.Misc.UltraButton()
        Me.ultraButtonSummaryValueAppearance = New Infragistics.Win.Misc.UltraButton()
        Me.ultraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ultraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraComboEditorSummaryFooterBorderStyle = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ultraButtonSummaryAreaAppearance = New Infragistics.Win.Misc.UltraButton()
        Me.ultraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraNumericEditorSummaryFooterSpacingAfter = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.ultraNumericEditorSummaryFooterSpacingBefore = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.ultraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraGroupBoxSeparatorRelated = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ultraComboEditorSeparatorBorderStyle = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ultraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraNumericEditorSeparatorHeight = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.ultraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraButtonSeparatorAppearance = New Infragistics.Win.Misc.UltraButton()
        Me.ultraCheckEditorSeparator = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ultraDataSource1 = New Infragistics.Win.UltraWinDataSource.UltraDataSource(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.ultraExpandableGroupBox1 = New Infragistics.Win.Misc.UltraExpandableGroupBox()
        Me.ultraExpandableGroupBoxPanel1 = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel()
        Me.ultraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.ultraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.btnTitle = New System.Windows.Forms.Button()
        Me.ultraTabPageControl1.SuspendLayout()
        CType(Me.ultraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBox1.SuspendLayout()
        CType(Me.ultraGridSummaryDisplayArea, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraComboEditorGroupBySummaryDisplayStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraCheckEditorSingleBand, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraCheckEditorOutlookGroupBy, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabPageControl2.SuspendLayout()
        CType(Me.ultraGroupBoxSummaryFooterCaption, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBoxSummaryFooterCaption.SuspendLayout()
        CType(Me.ultraComboEditorSummaryFooterCaptionBorderStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraCheckEditorSummaryFooterCaption, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraTextEditorSummaryFooterCaption, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBox4.SuspendLayout()
        CType(Me.ultraComboEditorSummaryValueBorderStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBox2.SuspendLayout()
        CType(Me.ultraComboEditorSummaryFooterBorderStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraNumericEditorSummaryFooterSpacingAfter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraNumericEditorSummaryFooterSpacingBefore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraGroupBoxSeparatorRelated, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBoxSeparatorRelated.SuspendLayout()
        CType(Me.ultraComboEditorSeparatorBorderStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraNumericEditorSeparatorHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraCheckEditorSeparator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraDataSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraExpandableGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraExpandableGroupBox1.SuspendLayout()
        Me.ultraExpandableGroupBoxPanel1.SuspendLayout()
        CType(Me.ultraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ultraTabPageControl1
        '
        resources.ApplyResources(Me.ultraTabPageControl1, "ultraTabPageControl1")
        Me.ultraTabPageControl1.Controls.Add(Me.ultraGroupBox1)
        Me.ultraTabPageControl1.Controls.Add(Me.ultraLabelGroupBySummaryDisplayStyle)
        Me.ultraTabPageControl1.Controls.Add(Me.ultraComboEditorGroupBySummaryDisplayStyle)
        Me.ultraTabPageControl1.Controls.Add(Me.ultraCheckEditorSingleBand)
        Me.ultraTabPageControl1.Controls.Add(Me.ultraCheckEditorOutlookGroupBy)
        Me.ultraTabPageControl1.Name = "ultraTabPageControl1"
        Me.toolTip1.SetToolTip(Me.ultraTabPageControl1, resources.GetString("ultraTabPageControl1.ToolTip"))
        '
        'ultraGroupBox1
        '
        resources.ApplyResources(Me.ultraGroupBox1, "ultraGroupBox1")
        Appearance25.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Appearance25, "Appearance25")
        Me.ultraGroupBox1.Appearance = Appearance25
        Me.ultraGroupBox1.Controls.Add(Me.ultraGridSummaryDisplayArea)
        Me.ultraGroupBox1.Name = "ultraGroupBox1"
        Me.toolTip1.SetToolTip(Me.ultraGroupBox1, resources.GetString("ultraGroupBox1.ToolTip"))
        '
        'ultraGridSummaryDisplayArea
        '
        resources.ApplyResources(Me.ultraGridSummaryDisplayArea, "ultraGridSummaryDisplayArea")
        Appearance2.BackColor = System.Drawing.SystemColors.Window
        Appearance2.BorderColor = System.Drawing.SystemColors.InactiveCaption
        resources.ApplyResources(Appearance2, "Appearance2")
        Me.ultraGridSummaryDisplayArea.DisplayLayout.Appearance = Appearance2
        UltraGridBand1.ColHeadersVisible = False
        Me.ultraGridSummaryDisplayArea.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.ultraGridSummaryDisplayArea.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.ultraGridSummaryDisplayArea.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance3.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance3.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.BorderColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Appearance3, "Appearance3")
        Me.ultraGridSummaryDisplayArea.DisplayLayout.GroupByBox.Appearance = Appearance3
        Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
        resources.ApplyResources(Appearance4, "Appearance4")
        Me.ultraGridSummaryDisplayArea.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance4
        Me.ultraGridSummaryDisplayArea.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance5.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance5.BackColor2 = System.Drawing.SystemColors.Control
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance5.ForeColor = System.Drawing.SystemColors.GrayText
        resources.ApplyResources(Appearance5, "Appearance5")
        Me.ultraGridSummaryDisplayArea.DisplayLayout.GroupByBox.PromptAppearance = Appearance5
        Me.ultraGridSummaryDisplayArea.DisplayLayout.MaxColScrollRegions = 1
        Me.ultraGridSummaryDisplayArea.DisplayLayout.MaxRowScrollRegions = 1
        Me.ultraGridSummaryDisplayArea.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
        Me.ultraGridSummaryDisplayArea.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance6.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Appearance6, "Appearance6")
        Me.ultraGridSummaryDisplayArea.DisplayLayout.Override.CardAreaAppearance = Appearance6
        Appearance7.BorderColor = System.Drawing.Color.Silver
        resources.ApplyResources(Appearance7, "Appearance7")
        Appearance7.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ultraGridSummaryDisplayArea.DisplayLayout.Override.CellAppearance = Appearance7
        Me.ultraGridSummaryDisplayArea.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ultraGridSummaryDisplayArea.DisplayLayout.Override.CellMultiLine = Infragistics.Win.DefaultableBoolean.[True]
        Me.ultraGridSummaryDisplayArea.DisplayLayout.Override.CellPadding = 0
        Appearance8.BackColor = System.Drawing.SystemColors.Control
        Appearance8.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance8.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance8.BorderColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Appearance8, "Appearance8")
        Me.ultraGridSummaryDisplayArea.DisplayLayout.Override.GroupByRowAppearance = Appearance8
        resources.ApplyResources(Appearance9, "Appearance9")
        Me.ultraGridSummaryDisplayArea.DisplayLayout.Override.HeaderAppearance = Appearance9
        Me.ultraGridSummaryDisplayArea.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ultraGridSummaryDisplayArea.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance10.BackColor = System.Drawing.SystemColors.Window
        Appearance10.BorderColor = System.Drawing.Color.Silver
        resources.ApplyResources(Appearance10, "Appearance10")
        Me.ultraGridSummaryDisplayArea.DisplayLayout.Override.RowAppearance = Appearance10
        Me.ultraGridSummaryDisplayArea.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.ultraGridSummaryDisplayArea.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFixed
        Me.ultraGridSummaryDisplayArea.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ultraGridSummaryDisplayArea.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ultraGridSummaryDisplayArea.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.None
        Appearance11.BackColor = System.Drawing.SystemColors.ControlLight
        resources.ApplyResources(Appearance11, "Appearance11")
        Me.ultraGridSummaryDisplayArea.DisplayLayout.Override.TemplateAddRowAppearance = Appearance11
        Me.ultraGridSummaryDisplayArea.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ultraGridSummaryDisplayArea.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ultraGridSummaryDisplayArea.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.ultraGridSummaryDisplayArea.Name = "ultraGridSummaryDisplayArea"
        Me.toolTip1.SetToolTip(Me.ultraGridSummaryDisplayArea, resources.GetString("ultraGridSummaryDisplayArea.ToolTip"))
        '
        'ultraLabelGroupBySummaryDisplayStyle
        '
        resources.ApplyResources(Me.ultraLabelGroupBySummaryDisplayStyle, "ultraLabelGroupBySummaryDisplayStyle")
        Appearance26.FontData.BoldAsString = resources.GetString("resource.BoldAsString")
        Appearance26.FontData.ItalicAsString = resources.GetString("resource.ItalicAsString")
        Appearance26.FontData.StrikeoutAsString = resources.GetString("resource.StrikeoutAsString")
        Appearance26.FontData.UnderlineAsString = resources.GetString("resource.UnderlineAsString")
        resources.ApplyResources(Appearance26, "Appearance26")
        Me.ultraLabelGroupBySummaryDisplayStyle.Appearance = Appearance26
        Me.ultraLabelGroupBySummaryDisplayStyle.Name = "ultraLabelGroupBySummaryDisplayStyle"
        Me.toolTip1.SetToolTip(Me.ultraLabelGroupBySummaryDisplayStyle, resources.GetString("ultraLabelGroupBySummaryDisplayStyle.ToolTip"))
        '
        'ultraComboEditorGroupBySummaryDisplayStyle
        '
        resources.ApplyResources(Me.ultraComboEditorGroupBySummaryDisplayStyle, "ultraComboEditorGroupBySummaryDisplayStyle")
        Me.ultraComboEditorGroupBySummaryDisplayStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.ultraComboEditorGroupBySummaryDisplayStyle.Name = "ultraComboEditorGroupBySummaryDisplayStyle"
        Me.toolTip1.SetToolTip(Me.ultraComboEditorGroupBySummaryDisplayStyle, resources.GetString("ultraComboEditorGroupBySummaryDisplayStyle.ToolTip"))
        '
        'ultraCheckEditorSingleBand
        '
        resources.ApplyResources(Me.ultraCheckEditorSingleBand, "ultraCheckEditorSingleBand")
        Me.ultraCheckEditorSingleBand.Name = "ultraCheckEditorSingleBand"
        Me.toolTip1.SetToolTip(Me.ultraCheckEditorSingleBand, resources.GetString("ultraCheckEditorSingleBand.ToolTip"))
        '
        'ultraCheckEditorOutlookGroupBy
        '
        resources.ApplyResources(Me.ultraCheckEditorOutlookGroupBy, "ultraCheckEditorOutlookGroupBy")
        Me.ultraCheckEditorOutlookGroupBy.Name = "ultraCheckEditorOutlookGroupBy"
        Me.toolTip1.SetToolTip(Me.ultraCheckEditorOutlookGroupBy, resources.GetString("ultraCheckEditorOutlookGroupBy.ToolTip"))
        '
        'ultraTabPageControl2
        '
        resources.ApplyResources(Me.ultraTabPageControl2, "ultraTabPageControl2")
        Me.ultraTabPageControl2.Controls.Add(Me.ultraGroupBoxSummaryFooterCaption)
        Me.ultraTabPageControl2.Controls.Add(Me.ultraGroupBox4)
        Me.ultraTabPageControl2.Controls.Add(Me.ultraGroupBox2)
        Me.ultraTabPageControl2.Controls.Add(Me.ultraGroupBoxSeparatorRelated)
        Me.ultraTabPageControl2.Name = "ultraTabPageControl2"
        Me.toolTip1.SetToolTip(Me.ultraTabPageControl2, resources.GetString("ultraTabPageControl2.ToolTip"))
        '
        'ultraGroupBoxSummaryFooterCaption
        '
        resources.ApplyResources(Me.ultraGroupBoxSummaryFooterCaption, "ultraGroupBoxSummaryFooterCaption")
        Me.ultraGroupBoxSummaryFooterCaption.Controls.Add(Me.ultraLabel8)
        Me.ultraGroupBoxSummaryFooterCaption.Controls.Add(Me.ultraComboEditorSummaryFooterCaptionBorderStyle)
        Me.ultraGroupBoxSummaryFooterCaption.Controls.Add(Me.ultraCheckEditorSummaryFooterCaption)
        Me.ultraGroupBoxSummaryFooterCaption.Controls.Add(Me.ultraTextEditorSummaryFooterCaption)
        Me.ultraGroupBoxSummaryFooterCaption.Controls.Add(Me.ultraLabel7)
        Me.ultraGroupBoxSummaryFooterCaption.Controls.Add(Me.ultraButtonSummaryAreaCaptionAppearance)
        Me.ultraGroupBoxSummaryFooterCaption.Name = "ultraGroupBoxSummaryFooterCaption"
        Me.toolTip1.SetToolTip(Me.ultraGroupBoxSummaryFooterCaption, resources.GetString("ultraGroupBoxSummaryFooterCaption.ToolTip"))
        '
        'ultraLabel8
        '
        resources.ApplyResources(Me.ultraLabel8, "ultraLabel8")
        Me.ultraLabel8.Name = "ultraLabel8"
        Me.toolTip1.SetToolTip(Me.ultraLabel8, resources.GetString("ultraLabel8.ToolTip"))
        '
        'ultraComboEditorSummaryFooterCaptionBorderStyle
        '
        resources.ApplyResources(Me.ultraComboEditorSummaryFooterCaptionBorderStyle, "ultraComboEditorSummaryFooterCaptionBorderStyle")
        Me.ultraComboEditorSummaryFooterCaptionBorderStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.ultraComboEditorSummaryFooterCaptionBorderStyle.Name = "ultraComboEditorSummaryFooterCaptionBorderStyle"
        Me.toolTip1.SetToolTip(Me.ultraComboEditorSummaryFooterCaptionBorderStyle, resources.GetString("ultraComboEditorSummaryFooterCaptionBorderStyle.ToolTip"))
        '
        'ultraCheckEditorSummaryFooterCaption
        '
        resources.ApplyResources(Me.ultraCheckEditorSummaryFooterCaption, "ultraCheckEditorSummaryFooterCaption")
        Me.ultraCheckEditorSummaryFooterCaption.Name = "ultraCheckEditorSummaryFooterCaption"
        Me.toolTip1.SetToolTip(Me.ultraCheckEditorSummaryFooterCaption, resources.GetString("ultraCheckEditorSummaryFooterCaption.ToolTip"))
        '
        'ultraTextEditorSummaryFooterCaption
        '
        resources.ApplyResources(Me.ultraTextEditorSummaryFooterCaption, "ultraTextEditorSummaryFooterCaption")
        Me.ultraTextEditorSummaryFooterCaption.Name = "ultraTextEditorSummaryFooterCaption"
        Me.toolTip1.SetToolTip(Me.ultraTextEditorSummaryFooterCaption, resources.GetString("ultraTextEditorSummaryFooterCaption.ToolTip"))
        '
        'ultraLabel7
        '
        resources.ApplyResources(Me.ultraLabel7, "ultraLabel7")
        Me.ultraLabel7.Name = "ultraLabel7"
        Me.toolTip1.SetToolTip(Me.ultraLabel7, resources.GetString("ultraLabel7.ToolTip"))
        '
        'ultraButtonSummaryAreaCaptionAppearance
        '
        resources.ApplyResources(Me.ultraButtonSummaryAreaCaptionAppearance, "ultraButtonSummaryAreaCaptionAppearance")
        Me.ultraButtonSummaryAreaCaptionAppearance.Name = "ultraButtonSummaryAreaCaptionAppearance"
        Me.toolTip1.SetToolTip(Me.ultraButtonSummaryAreaCaptionAppearance, resources.GetString("ultraButtonSummaryAreaCaptionAppearance.ToolTip"))
        '
        'ultraGroupBox4
        '
        resources.ApplyResources(Me.ultraGroupBox4, "ultraGroupBox4")
        Me.ultraGroupBox4.Controls.Add(Me.ultraLabel6)
        Me.ultraGroupBox4.Controls.Add(Me.ultraComboEditorSummaryValueBorderStyle)
        Me.ultraGroupBox4.Controls.Add(Me.ultraButtonGroupByRowSummaryValueAppearance)
        Me.ultraGroupBox4.Controls.Add(Me.ultraButtonSummaryValueAppearance)
        Me.ultraGroupBox4.Name = "ultraGroupBox4"
        Me.toolTip1.SetToolTip(Me.ultraGroupBox4, resources.GetString("ultraGroupBox4.ToolTip"))
        '
        'ultraLabel6
        '
        resources.ApplyResources(Me.ultraLabel6, "ultraLabel6")
        Me.ultraLabel6.Name = "ultraLabel6"
        Me.toolTip1.SetToolTip(Me.ultraLabel6, resources.GetString("ultraLabel6.ToolTip"))
        '
        'ultraComboEditorSummaryValueBorderStyle
        '
        resources.ApplyResources(Me.ultraComboEditorSummaryValueBorderStyle, "ultraComboEditorSummaryValueBorderStyle")
        Me.ultraComboEditorSummaryValueBorderStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.ultraComboEditorSummaryValueBorderStyle.Name = "ultraComboEditorSummaryValueBorderStyle"
        Me.toolTip1.SetToolTip(Me.ultraComboEditorSummaryValueBorderStyle, resources.GetString("ultraComboEditorSummaryValueBorderStyle.ToolTip"))
        '
        'ultraButtonGroupByRowSummaryValueAppearance
        '
        resources.ApplyResources(Me.ultraButtonGroupByRowSummaryValueAppearance, "ultraButtonGroupByRowSummaryValueAppearance")
        Me.ultraButtonGroupByRowSummaryValueAppearance.Name = "ultraButtonGroupByRowSummaryValueAppearance"
        Me.toolTip1.SetToolTip(Me.ultraButtonGroupByRowSummaryValueAppearance, resources.GetString("ultraButtonGroupByRowSummaryValueAppearance.ToolTip"))
        '
        'ultraButtonSummaryValueAppearance
        '
        resources.ApplyResources(Me.ultraButtonSummaryValueAppearance, "ultraButtonSummaryValueAppearance")
        Me.ultraButtonSummaryValueAppearance.Name = "ultraButtonSummaryValueAppearance"
        Me.toolTip1.SetToolTip(Me.ultraButtonSummaryValueAppearance, resources.GetString("ultraButtonSummaryValueAppearance.ToolTip"))
        '
        'ultraGroupBox2
        '
        resources.ApplyResources(Me.ultraGroupBox2, "ultraGroupBox2")
        Me.ultraGroupBox2.Controls.Add(Me.ultraLabel5)
        Me.ultraGroupBox2.Controls.Add(Me.ultraComboEditorSummaryFooterBorderStyle)
        Me.ultraGroupBox2.Controls.Add(Me.ultraButtonSummaryAreaAppearance)
        Me.ultraGroupBox2.Controls.Add(Me.ultraLabel4)
        Me.ultraGroupBox2.Controls.Add(Me.ultraNumericEditorSummaryFooterSpacingAfter)
        Me.ultraGroupBox2.Controls.Add(Me.ultraNumericEditorSummaryFooterSpacingBefore)
        Me.ultraGroupBox2.Controls.Add(Me.ultraLabel3)
        Me.ultraGroupBox2.Name = "ultraGroupBox2"
        Me.toolTip1.SetToolTip(Me.ultraGroupBox2, resources.GetString("ultraGroupBox2.ToolTip"))
        '
        'ultraLabel5
        '
        resources.ApplyResources(Me.ultraLabel5, "ultraLabel5")
        Me.ultraLabel5.Name = "ultraLabel5"
        Me.toolTip1.SetToolTip(Me.ultraLabel5, resources.GetString("ultraLabel5.ToolTip"))
        '
        'ultraComboEditorSummaryFooterBorderStyle
        '
        resources.ApplyResources(Me.ultraComboEditorSummaryFooterBorderStyle, "ultraComboEditorSummaryFooterBorderStyle")
        Me.ultraComboEditorSummaryFooterBorderStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.ultraComboEditorSummaryFooterBorderStyle.Name = "ultraComboEditorSummaryFooterBorderStyle"
        Me.toolTip1.SetToolTip(Me.ultraComboEditorSummaryFooterBorderStyle, resources.GetString("ultraComboEditorSummaryFooterBorderStyle.ToolTip"))
        '
        'ultraButtonSummaryAreaAppearance
        '
        resources.ApplyResources(Me.ultraButtonSummaryAreaAppearance, "ultraButtonSummaryAreaAppearance")
        Me.ultraButtonSummaryAreaAppearance.Name = "ultraButtonSummaryAreaAppearance"
        Me.toolTip1.SetToolTip(Me.ultraButtonSummaryAreaAppearance, resources.GetString("ultraButtonSummaryAreaAppearance.ToolTip"))
        '
        'ultraLabel4
        '
        resources.ApplyResources(Me.ultraLabel4, "ultraLabel4")
        Me.ultraLabel4.Name = "ultraLabel4"
        Me.toolTip1.SetToolTip(Me.ultraLabel4, resources.GetString("ultraLabel4.ToolTip"))
        '
        'ultraNumericEditorSummaryFooterSpacingAfter
        '
        resources.ApplyResources(Me.ultraNumericEditorSummaryFooterSpacingAfter, "ultraNumericEditorSummaryFooterSpacingAfter")
        Me.ultraNumericEditorSummaryFooterSpacingAfter.MaskInput = "{double:-2.0:c}"
        Me.ultraNumericEditorSummaryFooterSpacingAfter.MaxValue = 99
        Me.ultraNumericEditorSummaryFooterSpacingAfter.MinValue = -1
        Me.ultraNumericEditorSummaryFooterSpacingAfter.Name = "ultraNumericEditorSummaryFooterSpacingAfter"
        Me.ultraNumericEditorSummaryFooterSpacingAfter.PromptChar = " "c
        Me.ultraNumericEditorSummaryFooterSpacingAfter.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.toolTip1.SetToolTip(Me.ultraNumericEditorSummaryFooterSpacingAfter, resources.GetString("ultraNumericEditorSummaryFooterSpacingAfter.ToolTip"))
        Me.ultraNumericEditorSummaryFooterSpacingAfter.Value = -1
        '
        'ultraNumericEditorSummaryFooterSpacingBefore
        '
        resources.ApplyResources(Me.ultraNumericEditorSummaryFooterSpacingBefore, "ultraNumericEditorSummaryFooterSpacingBefore")
        Me.ultraNumericEditorSummaryFooterSpacingBefore.MaskInput = "{double:-2.0:c}"
        Me.ultraNumericEditorSummaryFooterSpacingBefore.MaxValue = 99
        Me.ultraNumericEditorSummaryFooterSpacingBefore.MinValue = -1
        Me.ultraNumericEditorSummaryFooterSpacingBefore.Name = "ultraNumericEditorSummaryFooterSpacingBefore"
        Me.ultraNumericEditorSummaryFooterSpacingBefore.PromptChar = " "c
        Me.ultraNumericEditorSummaryFooterSpacingBefore.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.toolTip1.SetToolTip(Me.ultraNumericEditorSummaryFooterSpacingBefore, resources.GetString("ultraNumericEditorSummaryFooterSpacingBefore.ToolTip"))
        Me.ultraNumericEditorSummaryFooterSpacingBefore.Value = -1
        '
        'ultraLabel3
        '
        resources.ApplyResources(Me.ultraLabel3, "ultraLabel3")
        Me.ultraLabel3.Name = "ultraLabel3"
        Me.toolTip1.SetToolTip(Me.ultraLabel3, resources.GetString("ultraLabel3.ToolTip"))
        '
        'ultraGroupBoxSeparatorRelated
        '
        resources.ApplyResources(Me.ultraGroupBoxSeparatorRelated, "ultraGroupBoxSeparatorRelated")
        Me.ultraGroupBoxSeparatorRelated.Controls.Add(Me.ultraComboEditorSeparatorBorderStyle)
        Me.ultraGroupBoxSeparatorRelated.Controls.Add(Me.ultraLabel2)
        Me.ultraGroupBoxSeparatorRelated.Controls.Add(Me.ultraNumericEditorSeparatorHeight)
        Me.ultraGroupBoxSeparatorRelated.Controls.Add(Me.ultraLabel1)
        Me.ultraGroupBoxSeparatorRelated.Controls.Add(Me.ultraButtonSeparatorAppearance)
        Me.ultraGroupBoxSeparatorRelated.Controls.Add(Me.ultraCheckEditorSeparator)
        Me.ultraGroupBoxSeparatorRelated.Name = "ultraGroupBoxSeparatorRelated"
        Me.toolTip1.SetToolTip(Me.ultraGroupBoxSeparatorRelated, resources.GetString("ultraGroupBoxSeparatorRelated.ToolTip"))
        '
        'ultraComboEditorSeparatorBorderStyle
        '
        resources.ApplyResources(Me.ultraComboEditorSeparatorBorderStyle, "ultraComboEditorSeparatorBorderStyle")
        Me.ultraComboEditorSeparatorBorderStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.ultraComboEditorSeparatorBorderStyle.Name = "ultraComboEditorSeparatorBorderStyle"
        Me.toolTip1.SetToolTip(Me.ultraComboEditorSeparatorBorderStyle, resources.GetString("ultraComboEditorSeparatorBorderStyle.ToolTip"))
        '
        'ultraLabel2
        '
        resources.ApplyResources(Me.ultraLabel2, "ultraLabel2")
        Me.ultraLabel2.Name = "ultraLabel2"
        Me.toolTip1.SetToolTip(Me.ultraLabel2, resources.GetString("ultraLabel2.ToolTip"))
        '
        'ultraNumericEditorSeparatorHeight
        '
        resources.ApplyResources(Me.ultraNumericEditorSeparatorHeight, "ultraNumericEditorSeparatorHeight")
        Me.ultraNumericEditorSeparatorHeight.MaskInput = "{double:-2.0:c}"
        Me.ultraNumericEditorSeparatorHeight.MaxValue = 500
        Me.ultraNumericEditorSeparatorHeight.MinValue = -1
        Me.ultraNumericEditorSeparatorHeight.Name = "ultraNumericEditorSeparatorHeight"
        Me.ultraNumericEditorSeparatorHeight.PromptChar = " "c
        Me.ultraNumericEditorSeparatorHeight.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.toolTip1.SetToolTip(Me.ultraNumericEditorSeparatorHeight, resources.GetString("ultraNumericEditorSeparatorHeight.ToolTip"))
        Me.ultraNumericEditorSeparatorHeight.Value = -1
        '
        'ultraLabel1
        '
        resources.ApplyResources(Me.ultraLabel1, "ultraLabel1")
        Me.ultraLabel1.Name = "ultraLabel1"
        Me.toolTip1.SetToolTip(Me.ultraLabel1, resources.GetString("ultraLabel1.ToolTip"))
        '
        'ultraButtonSeparatorAppearance
        '
        resources.ApplyResources(Me.ultraButtonSeparatorAppearance, "ultraButtonSeparatorAppearance")
        Me.ultraButtonSeparatorAppearance.Name = "ultraButtonSeparatorAppearance"
        Me.toolTip1.SetToolTip(Me.ultraButtonSeparatorAppearance, resources.GetString("ultraButtonSeparatorAppearance.ToolTip"))
        '
        'ultraCheckEditorSeparator
        '
        resources.ApplyResources(Me.ultraCheckEditorSeparator, "ultraCheckEditorSeparator")
        Me.ultraCheckEditorSeparator.Name = "ultraCheckEditorSeparator"
        Me.toolTip1.SetToolTip(Me.ultraCheckEditorSeparator, resources.GetString("ultraCheckEditorSeparator.ToolTip"))
        '
        'ultraDataSource1
        '
        UltraDataColumn1.DataType = GetType(Integer)
        UltraDataColumn4.DataType = GetType(Decimal)
        UltraDataColumn5.DataType = GetType(Integer)
        UltraDataColumn6.DataType = GetType(Decimal)
        Me.ultraDataSource1.Band.Columns.AddRange(New Object() {UltraDataColumn1, UltraDataColumn2, UltraDataColumn3, UltraDataColumn4, UltraDataColumn5, UltraDataColumn6})
        Me.ultraDataSource1.Rows.AddRange(New Object() { _
            New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"ID", 1, "Category 1", "A", "Category 2", "1", "Price", New Decimal(New Integer() {10, 0, 0, 0}), "Units", 1}), _
            New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"ID", 2, "Category 1", "B", "Category 2", "1", "Price", New Decimal(New Integer() {10, 0, 0, 0}), "Units", 5}), _
            New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"ID", 3, "Category 1", "C", "Category 2", "1", "Price", New Decimal(New Integer() {20, 0, 0, 0}), "Units", 10}), _
            New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"ID", 4, "Category 1", "A", "Category 2", "2", "Price", New Decimal(New Integer() {20, 0, 0, 0}), "Units", 1}), _
            New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"ID", 5, "Category 1", "C", "Category 2", "2", "Price", New Decimal(New Integer() {100, 0, 0, 0}), "Units", 10}), _
            New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"ID", 6, "Category 1", "B", "Category 2", "2", "Price", New Decimal(New Integer() {85, 0, 0, 0}), "Units", 1}), _
            New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"ID", 7, "Category 1", "B", "Category 2", "2", "Price", New Decimal(New Integer() {75, 0, 0, 0}), "Units", 100}), _
            New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"ID", 8, "Category 1", "A", "Category 2", "1", "Price", New Decimal(New Integer() {100, 0, 0, 0}), "Units", 50}), _
            New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"ID", 9, "Category 1", "C", "Category 2", "1", "Price", New Decimal(New Integer() {450, 0, 0, 0}), "Units", 25}), _
            New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"ID", 10, "Category 1", "A", "Category 2", "2", "Price", New Decimal(New Integer() {340, 0, 0, 0}), "Units", 3}), _
            New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"ID", 11, "Category 1", "A", "Category 2", "2", "Price", New Decimal(New Integer() {29, 0, 0, 0}), "Units", 20}), _
            New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"ID", 12, "Category 1", "A", "Category 2", "1", "Price", New Decimal(New Integer() {5, 0, 0, 65536}), "Units", 1000}), _
            New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"ID", 13, "Category 1", "B", "Category 2", "2", "Price", New Decimal(New Integer() {890, 0, 0, 0}), "Units", 1}), _
            New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"ID", 14, "Category 1", "A", "Category 2", "1", "Price", New Decimal(New Integer() {230, 0, 0, 0}), "Units", 2}), _
            New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"ID", 15, "Category 1", "C", "Category 2", "2", "Price", New Decimal(New Integer() {100, 0, 0, 0}), "Units", 1}), _
            New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"ID", 16, "Category 1", "C", "Category 2", "2", "Price", New Decimal(New Integer() {10, 0, 0, 0}), "Units", 4}), _
            New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"ID", 17, "Category 1", "A", "Category 2", "2", "Price", New Decimal(New Integer() {49, 0, 0, 0}), "Units", 20}), _
            New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"ID", 18, "Category 1", "B", "Category 2", "1", "Price", New Decimal(New Integer() {20, 0, 0, 0}), "Units", 10}), _
            New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"ID", 19, "Category 1", "A", "Category 2", "2", "Price", New Decimal(New Integer() {23, 0, 0, 0}), "Units", 2}), _
            New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"ID", 20, "Category 1", "C", "Category 2", "1", "Price", New Decimal(New Integer() {50, 0, 0, 0}), "Units", 5})})
        '
        'Panel1
        '
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Controls.Add(Me.UltraGrid1)
        Me.Panel1.Controls.Add(Me.ultraExpandableGroupBox1)
        Me.Panel1.Controls.Add(Me.btnTitle)
        Me.Panel1.Name = "Panel1"
        Me.toolTip1.SetToolTip(Me.Panel1, resources.GetString("Panel1.ToolTip"))
        '
        'UltraGrid1
        '
        resources.ApplyResources(Me.UltraGrid1, "UltraGrid1")
        Me.UltraGrid1.DataSource = Me.ultraDataSource1
        Appearance13.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Appearance13, "Appearance13")
        Me.UltraGrid1.DisplayLayout.Appearance = Appearance13
        Me.UltraGrid1.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(108, 0)
        UltraGridColumn1.Width = 139
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(92, 0)
        UltraGridColumn2.Width = 141
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(86, 0)
        UltraGridColumn3.Width = 135
        resources.ApplyResources(Appearance14, "Appearance14")
        UltraGridColumn4.CellAppearance = Appearance14
        resources.ApplyResources(UltraGridColumn4, "UltraGridColumn4")
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn4.Width = 115
        UltraGridColumn4.ForceApplyResources = ""
        resources.ApplyResources(Appearance15, "Appearance15")
        UltraGridColumn5.CellAppearance = Appearance15
        UltraGridColumn5.Header.VisiblePosition = 4
        UltraGridColumn5.Width = 81
        resources.ApplyResources(Appearance16, "Appearance16")
        UltraGridColumn6.CellAppearance = Appearance16
        resources.ApplyResources(UltraGridColumn6, "UltraGridColumn6")
        UltraGridColumn6.Header.VisiblePosition = 5
        UltraGridColumn6.Width = 112
        UltraGridColumn6.ForceApplyResources = ""
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6})
        Me.UltraGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Appearance17.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Appearance17, "Appearance17")
        Me.UltraGrid1.DisplayLayout.GroupByBox.Appearance = Appearance17
        Me.UltraGrid1.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance18.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Appearance18, "Appearance18")
        Me.UltraGrid1.DisplayLayout.GroupByBox.PromptAppearance = Appearance18
        Me.UltraGrid1.DisplayLayout.InterBandSpacing = 10
        Appearance19.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Appearance19, "Appearance19")
        Me.UltraGrid1.DisplayLayout.Override.CardAreaAppearance = Appearance19
        Me.UltraGrid1.DisplayLayout.Override.FixedHeaderIndicator = Infragistics.Win.UltraWinGrid.FixedHeaderIndicator.Button
        Appearance20.BackColor = System.Drawing.Color.FromArgb(CType(CType(218, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(241, Byte), Integer))
        Appearance20.FontData.BoldAsString = resources.GetString("resource.BoldAsString1")
        Appearance20.FontData.ItalicAsString = resources.GetString("resource.ItalicAsString1")
        Appearance20.FontData.StrikeoutAsString = resources.GetString("resource.StrikeoutAsString1")
        Appearance20.FontData.UnderlineAsString = resources.GetString("resource.UnderlineAsString1")
        resources.ApplyResources(Appearance20, "Appearance20")
        Me.UltraGrid1.DisplayLayout.Override.GroupByRowAppearance = Appearance20
        Appearance21.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(249, Byte), Integer))
        Appearance21.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance21.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Appearance21, "Appearance21")
        Appearance21.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraGrid1.DisplayLayout.Override.HeaderAppearance = Appearance21
        Me.UltraGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance22.BorderColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        resources.ApplyResources(Appearance22, "Appearance22")
        Me.UltraGrid1.DisplayLayout.Override.RowAppearance = Appearance22
        Appearance23.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(249, Byte), Integer))
        Appearance23.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        resources.ApplyResources(Appearance23, "Appearance23")
        Me.UltraGrid1.DisplayLayout.Override.RowSelectorAppearance = Appearance23
        Appearance24.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance24.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(249, Byte), Integer))
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance24.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Appearance24, "Appearance24")
        Me.UltraGrid1.DisplayLayout.Override.SelectedRowAppearance = Appearance24
        Me.UltraGrid1.DisplayLayout.RowConnectorColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.UltraGrid1.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.UltraGrid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraGrid1.DisplayLayout.UseFixedHeaders = True
        Me.UltraGrid1.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.toolTip1.SetToolTip(Me.UltraGrid1, resources.GetString("UltraGrid1.ToolTip"))
        '
        'ultraExpandableGroupBox1
        '
        resources.ApplyResources(Me.ultraExpandableGroupBox1, "ultraExpandableGroupBox1")
        Me.ultraExpandableGroupBox1.Controls.Add(Me.ultraExpandableGroupBoxPanel1)
        Me.ultraExpandableGroupBox1.ExpandedSize = New System.Drawing.Size(744, 312)
        Me.ultraExpandableGroupBox1.Name = "ultraExpandableGroupBox1"
        Me.toolTip1.SetToolTip(Me.ultraExpandableGroupBox1, resources.GetString("ultraExpandableGroupBox1.ToolTip"))
        '
        'ultraExpandableGroupBoxPanel1
        '
        resources.ApplyResources(Me.ultraExpandableGroupBoxPanel1, "ultraExpandableGroupBoxPanel1")
        Me.ultraExpandableGroupBoxPanel1.Controls.Add(Me.ultraTabControl1)
        Me.ultraExpandableGroupBoxPanel1.Name = "ultraExpandableGroupBoxPanel1"
        Me.toolTip1.SetToolTip(Me.ultraExpandableGroupBoxPanel1, resources.GetString("ultraExpandableGroupBoxPanel1.ToolTip"))
        '
        'ultraTabControl1
        '
        resources.ApplyResources(Me.ultraTabControl1, "ultraTabControl1")
        Me.ultraTabControl1.Controls.Add(Me.ultraTabSharedControlsPage1)
        Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl1)
        Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl2)
        Me.ultraTabControl1.ImageSize = New System.Drawing.Size(0, 0)
        Me.ultraTabControl1.Name = "ultraTabControl1"
        Me.ultraTabControl1.SharedControlsPage = Me.ultraTabSharedControlsPage1
        Me.ultraTabControl1.TabPadding = New System.Drawing.Size(0, 0)
        Me.ultraTabControl1.TabPageMargins.Bottom = 0
        Me.ultraTabControl1.TabPageMargins.Left = 0
        Me.ultraTabControl1.TabPageMargins.Right = 0
        Me.ultraTabControl1.TabPageMargins.Top = 0
        UltraTab1.TabPage = Me.ultraTabPageControl1
        resources.ApplyResources(UltraTab1, "UltraTab1")
        UltraTab1.ForceApplyResources = ""
        UltraTab2.TabPage = Me.ultraTabPageControl2
        resources.ApplyResources(UltraTab2, "UltraTab2")
        UltraTab2.ForceApplyResources = ""
        Me.ultraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        Me.toolTip1.SetToolTip(Me.ultraTabControl1, resources.GetString("ultraTabControl1.ToolTip"))
        Me.ultraTabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ultraTabSharedControlsPage1
        '
        resources.ApplyResources(Me.ultraTabSharedControlsPage1, "ultraTabSharedControlsPage1")
        Me.ultraTabSharedControlsPage1.Name = "ultraTabSharedControlsPage1"
        Me.toolTip1.SetToolTip(Me.ultraTabSharedControlsPage1, resources.GetString("ultraTabSharedControlsPage1.ToolTip"))
        '
        'btnTitle
        '
        resources.ApplyResources(Me.btnTitle, "btnTitle")
        Me.btnTitle.Name = "btnTitle"
        Me.toolTip1.SetToolTip(Me.btnTitle, resources.GetString("btnTitle.ToolTip"))
        '
        'frmSummaries52
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmSummaries52"
        Me.toolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.ultraTabPageControl1.ResumeLayout(False)
        Me.ultraTabPageControl1.PerformLayout()
        CType(Me.ultraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBox1.ResumeLayout(False)
        CType(Me.ultraGridSummaryDisplayArea, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraComboEditorGroupBySummaryDisplayStyle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraCheckEditorSingleBand, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraCheckEditorOutlookGroupBy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabPageControl2.ResumeLayout(False)
        CType(Me.ultraGroupBoxSummaryFooterCaption, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBoxSummaryFooterCaption.ResumeLayout(False)
        Me.ultraGroupBoxSummaryFooterCaption.PerformLayout()
        CType(Me.ultraComboEditorSummaryFooterCaptionBorderStyle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraCheckEditorSummaryFooterCaption, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraTextEditorSummaryFooterCaption, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBox4.ResumeLayout(False)
        Me.ultraGroupBox4.PerformLayout()
        CType(Me.ultraComboEditorSummaryValueBorderStyle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBox2.ResumeLayout(False)
        Me.ultraGroupBox2.PerformLayout()
        CType(Me.ultraComboEditorSummaryFooterBorderStyle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraNumericEditorSummaryFooterSpacingAfter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraNumericEditorSummaryFooterSpacingBefore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraGroupBoxSeparatorRelated, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBoxSeparatorRelated.ResumeLayout(False)
        Me.ultraGroupBoxSeparatorRelated.PerformLayout()
        CType(Me.ultraComboEditorSeparatorBorderStyle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraNumericEditorSeparatorHeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraCheckEditorSeparator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraDataSource1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraExpandableGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraExpandableGroupBox1.ResumeLayout(False)
        Me.ultraExpandableGroupBoxPanel1.ResumeLayout(False)
        CType(Me.ultraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ultraDataSource1 As Infragistics.Win.UltraWinDataSource.UltraDataSource
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents ultraExpandableGroupBox1 As Infragistics.Win.Misc.UltraExpandableGroupBox
    Friend WithEvents ultraExpandableGroupBoxPanel1 As Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
    Friend WithEvents ultraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents ultraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents ultraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ultraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ultraGridSummaryDisplayArea As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents ultraLabelGroupBySummaryDisplayStyle As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraComboEditorGroupBySummaryDisplayStyle As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ultraCheckEditorSingleBand As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents ultraCheckEditorOutlookGroupBy As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents ultraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ultraGroupBoxSummaryFooterCaption As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ultraLabel8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraComboEditorSummaryFooterCaptionBorderStyle As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ultraCheckEditorSummaryFooterCaption As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents ultraTextEditorSummaryFooterCaption As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents ultraLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraGroupBox4 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ultraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraComboEditorSummaryValueBorderStyle As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ultraButtonGroupByRowSummaryValueAppearance As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ultraButtonSummaryValueAppearance As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ultraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ultraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraComboEditorSummaryFooterBorderStyle As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ultraButtonSummaryAreaAppearance As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ultraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraNumericEditorSummaryFooterSpacingAfter As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents ultraNumericEditorSummaryFooterSpacingBefore As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents ultraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraGroupBoxSeparatorRelated As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ultraComboEditorSeparatorBorderStyle As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ultraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraNumericEditorSeparatorHeight As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents ultraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraButtonSeparatorAppearance As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ultraCheckEditorSeparator As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents btnTitle As Button
    Friend WithEvents ultraButtonSummaryAreaCaptionAppearance As Infragistics.Win.Misc.UltraButton
End Class
End Namespace
