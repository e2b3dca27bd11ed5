Namespace SamplesExplorer
Partial Class frm53MiscFeatures
    Inherits System.Windows.Forms.Form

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm53MiscFeatures))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.ultraTabPageControl11 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.pnlHotTrackingAppearances = New System.Windows.Forms.Panel()
        Me.btnHotTrackGroupByRowAppearance = New Infragistics.Win.Misc.UltraButton()
        Me.btnHotTrackRowCellAppearance = New Infragistics.Win.Misc.UltraButton()
        Me.btnHotTrackRowSelectorAppearance = New Infragistics.Win.Misc.UltraButton()
        Me.btnHotTrackHeaderAppearance = New Infragistics.Win.Misc.UltraButton()
        Me.btnHotTrackCellAppearance = New Infragistics.Win.Misc.UltraButton()
        Me.btnHotTrackRowAppearance = New Infragistics.Win.Misc.UltraButton()
        Me.lblGap = New Infragistics.Win.Misc.UltraLabel()
        Me.grpBoxControlPanel = New Infragistics.Win.Misc.UltraExpandableGroupBox()
        Me.ultraExpandableGroupBoxPanel2 = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel()
        Me.grpBoxGrid = New Infragistics.Win.Misc.UltraGroupBox()
        Me.grid = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.grpBoxExplanation = New Infragistics.Win.Misc.UltraExpandableGroupBox()
        Me.ultraExpandableGroupBoxPanel1 = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel()
        Me.lblExplanation = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.pnlNonRepeatingHeaders = New System.Windows.Forms.Panel()
        Me.lblHeaderPlacement = New Infragistics.Win.Misc.UltraLabel()
        Me.cmbHeaderPlacement = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.ultraTabPageControl9 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.btnTitle = New System.Windows.Forms.Button()
        Me.tabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.ultraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.ultraTabPageControl11.SuspendLayout()
        Me.pnlHotTrackingAppearances.SuspendLayout()
        CType(Me.grpBoxControlPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBoxControlPanel.SuspendLayout()
        CType(Me.grpBoxGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBoxGrid.SuspendLayout()
        CType(Me.grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpBoxExplanation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBoxExplanation.SuspendLayout()
        Me.ultraExpandableGroupBoxPanel1.SuspendLayout()
        Me.ultraTabPageControl3.SuspendLayout()
        Me.pnlNonRepeatingHeaders.SuspendLayout()
        CType(Me.cmbHeaderPlacement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabControl.SuspendLayout()
        Me.ultraTabSharedControlsPage1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ultraTabPageControl11
        '
        Me.ultraTabPageControl11.Controls.Add(Me.pnlHotTrackingAppearances)
        Me.ultraTabPageControl11.Controls.Add(Me.lblGap)
        Me.ultraTabPageControl11.Controls.Add(Me.grpBoxControlPanel)
        Me.ultraTabPageControl11.Controls.Add(Me.grpBoxGrid)
        Me.ultraTabPageControl11.Controls.Add(Me.grpBoxExplanation)
        resources.ApplyResources(Me.ultraTabPageControl11, "ultraTabPageControl11")
        Me.ultraTabPageControl11.Name = "ultraTabPageControl11"
        '
        'pnlHotTrackingAppearances
        '
        Me.pnlHotTrackingAppearances.Controls.Add(Me.btnHotTrackGroupByRowAppearance)
        Me.pnlHotTrackingAppearances.Controls.Add(Me.btnHotTrackRowCellAppearance)
        Me.pnlHotTrackingAppearances.Controls.Add(Me.btnHotTrackRowSelectorAppearance)
        Me.pnlHotTrackingAppearances.Controls.Add(Me.btnHotTrackHeaderAppearance)
        Me.pnlHotTrackingAppearances.Controls.Add(Me.btnHotTrackCellAppearance)
        Me.pnlHotTrackingAppearances.Controls.Add(Me.btnHotTrackRowAppearance)
        resources.ApplyResources(Me.pnlHotTrackingAppearances, "pnlHotTrackingAppearances")
        Me.pnlHotTrackingAppearances.Name = "pnlHotTrackingAppearances"
        '
        'btnHotTrackGroupByRowAppearance
        '
        resources.ApplyResources(Me.btnHotTrackGroupByRowAppearance, "btnHotTrackGroupByRowAppearance")
        Me.btnHotTrackGroupByRowAppearance.Name = "btnHotTrackGroupByRowAppearance"
        '
        'btnHotTrackRowCellAppearance
        '
        resources.ApplyResources(Me.btnHotTrackRowCellAppearance, "btnHotTrackRowCellAppearance")
        Me.btnHotTrackRowCellAppearance.Name = "btnHotTrackRowCellAppearance"
        '
        'btnHotTrackRowSelectorAppearance
        '
        resources.ApplyResources(Me.btnHotTrackRowSelectorAppearance, "btnHotTrackRowSelectorAppearance")
        Me.btnHotTrackRowSelectorAppearance.Name = "btnHotTrackRowSelectorAppearance"
        '
        'btnHotTrackHeaderAppearance
        '
        resources.ApplyResources(Me.btnHotTrackHeaderAppearance, "btnHotTrackHeaderAppearance")
        Me.btnHotTrackHeaderAppearance.Name = "btnHotTrackHeaderAppearance"
        '
        'btnHotTrackCellAppearance
        '
        resources.ApplyResources(Me.btnHotTrackCellAppearance, "btnHotTrackCellAppearance")
        Me.btnHotTrackCellAppearance.Name = "btnHotTrackCellAppearance"
        '
        'btnHotTrackRowAppearance
        '
        resources.ApplyResources(Me.btnHotTrackRowAppearance, "btnHotTrackRowAppearance")
        Me.btnHotTrackRowAppearance.Name = "btnHotTrackRowAppearance"
        '
        'lblGap
        '
        Me.lblGap.BackColorInternal = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.lblGap, "lblGap")
        Me.lblGap.Name = "lblGap"
        '
        'grpBoxControlPanel
        '
        Me.grpBoxControlPanel.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Near
        Me.grpBoxControlPanel.Controls.Add(Me.ultraExpandableGroupBoxPanel2)
        resources.ApplyResources(Me.grpBoxControlPanel, "grpBoxControlPanel")
        Me.grpBoxControlPanel.Expanded = False
        Me.grpBoxControlPanel.ExpandedSize = New System.Drawing.Size(796, 128)
        resources.ApplyResources(Appearance1, "Appearance1")
        Me.grpBoxControlPanel.HeaderAppearance = Appearance1
        Me.grpBoxControlPanel.HeaderClickAction = Infragistics.Win.Misc.GroupBoxHeaderClickAction.ToggleExpansion
        Me.grpBoxControlPanel.Name = "grpBoxControlPanel"
        Me.grpBoxControlPanel.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'ultraExpandableGroupBoxPanel2
        '
        resources.ApplyResources(Me.ultraExpandableGroupBoxPanel2, "ultraExpandableGroupBoxPanel2")
        Me.ultraExpandableGroupBoxPanel2.Name = "ultraExpandableGroupBoxPanel2"
        '
        'grpBoxGrid
        '
        Me.grpBoxGrid.ContentPadding.Bottom = 2
        Me.grpBoxGrid.ContentPadding.Left = 2
        Me.grpBoxGrid.ContentPadding.Right = 2
        Me.grpBoxGrid.ContentPadding.Top = 2
        Me.grpBoxGrid.Controls.Add(Me.grid)
        resources.ApplyResources(Me.grpBoxGrid, "grpBoxGrid")
        Me.grpBoxGrid.Name = "grpBoxGrid"
        Me.grpBoxGrid.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2000
        '
        'grid
        '
        Appearance2.BackColor = System.Drawing.SystemColors.Window
        Appearance2.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.grid.DisplayLayout.Appearance = Appearance2
        Me.grid.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.grid.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance3.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance3.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.BorderColor = System.Drawing.SystemColors.Window
        Me.grid.DisplayLayout.GroupByBox.Appearance = Appearance3
        Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
        Me.grid.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance4
        Me.grid.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance5.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance5.BackColor2 = System.Drawing.SystemColors.Control
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance5.ForeColor = System.Drawing.SystemColors.GrayText
        Me.grid.DisplayLayout.GroupByBox.PromptAppearance = Appearance5
        Me.grid.DisplayLayout.MaxColScrollRegions = 1
        Me.grid.DisplayLayout.MaxRowScrollRegions = 1
        Appearance6.BackColor = System.Drawing.SystemColors.Window
        Appearance6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grid.DisplayLayout.Override.ActiveCellAppearance = Appearance6
        Appearance7.BackColor = System.Drawing.SystemColors.Highlight
        Appearance7.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.grid.DisplayLayout.Override.ActiveRowAppearance = Appearance7
        Me.grid.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.grid.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance8.BackColor = System.Drawing.SystemColors.Window
        Me.grid.DisplayLayout.Override.CardAreaAppearance = Appearance8
        Appearance9.BorderColor = System.Drawing.Color.Silver
        Appearance9.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.grid.DisplayLayout.Override.CellAppearance = Appearance9
        Me.grid.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.grid.DisplayLayout.Override.CellPadding = 0
        Appearance10.BackColor = System.Drawing.SystemColors.Control
        Appearance10.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance10.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance10.BorderColor = System.Drawing.SystemColors.Window
        Me.grid.DisplayLayout.Override.GroupByRowAppearance = Appearance10
        resources.ApplyResources(Appearance11, "Appearance11")
        Me.grid.DisplayLayout.Override.HeaderAppearance = Appearance11
        Me.grid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.grid.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance12.BackColor = System.Drawing.SystemColors.Window
        Appearance12.BorderColor = System.Drawing.Color.Silver
        Me.grid.DisplayLayout.Override.RowAppearance = Appearance12
        Me.grid.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance13.BackColor = System.Drawing.SystemColors.ControlLight
        Me.grid.DisplayLayout.Override.TemplateAddRowAppearance = Appearance13
        Me.grid.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.grid.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.grid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        resources.ApplyResources(Me.grid, "grid")
        Me.grid.Name = "grid"
        '
        'grpBoxExplanation
        '
        Me.grpBoxExplanation.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Near
        Me.grpBoxExplanation.Controls.Add(Me.ultraExpandableGroupBoxPanel1)
        resources.ApplyResources(Me.grpBoxExplanation, "grpBoxExplanation")
        Me.grpBoxExplanation.Expanded = False
        Me.grpBoxExplanation.ExpandedSize = New System.Drawing.Size(796, 128)
        resources.ApplyResources(Appearance15, "Appearance15")
        Me.grpBoxExplanation.HeaderAppearance = Appearance15
        Me.grpBoxExplanation.HeaderClickAction = Infragistics.Win.Misc.GroupBoxHeaderClickAction.ToggleExpansion
        Me.grpBoxExplanation.Name = "grpBoxExplanation"
        Me.grpBoxExplanation.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'ultraExpandableGroupBoxPanel1
        '
        Me.ultraExpandableGroupBoxPanel1.Controls.Add(Me.lblExplanation)
        resources.ApplyResources(Me.ultraExpandableGroupBoxPanel1, "ultraExpandableGroupBoxPanel1")
        Me.ultraExpandableGroupBoxPanel1.Name = "ultraExpandableGroupBoxPanel1"
        '
        'lblExplanation
        '
        resources.ApplyResources(Appearance14, "Appearance14")
        Me.lblExplanation.Appearance = Appearance14
        resources.ApplyResources(Me.lblExplanation, "lblExplanation")
        Me.lblExplanation.Name = "lblExplanation"
        '
        'ultraTabPageControl3
        '
        Me.ultraTabPageControl3.Controls.Add(Me.pnlNonRepeatingHeaders)
        resources.ApplyResources(Me.ultraTabPageControl3, "ultraTabPageControl3")
        Me.ultraTabPageControl3.Name = "ultraTabPageControl3"
        '
        'pnlNonRepeatingHeaders
        '
        Me.pnlNonRepeatingHeaders.Controls.Add(Me.lblHeaderPlacement)
        Me.pnlNonRepeatingHeaders.Controls.Add(Me.cmbHeaderPlacement)
        resources.ApplyResources(Me.pnlNonRepeatingHeaders, "pnlNonRepeatingHeaders")
        Me.pnlNonRepeatingHeaders.Name = "pnlNonRepeatingHeaders"
        '
        'lblHeaderPlacement
        '
        resources.ApplyResources(Appearance16, "Appearance16")
        Me.lblHeaderPlacement.Appearance = Appearance16
        resources.ApplyResources(Me.lblHeaderPlacement, "lblHeaderPlacement")
        Me.lblHeaderPlacement.Name = "lblHeaderPlacement"
        '
        'cmbHeaderPlacement
        '
        Appearance17.BackColor = System.Drawing.SystemColors.Window
        Appearance17.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbHeaderPlacement.DisplayLayout.Appearance = Appearance17
        Me.cmbHeaderPlacement.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand1.ColHeadersVisible = False
        Me.cmbHeaderPlacement.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.cmbHeaderPlacement.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbHeaderPlacement.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance18.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance18.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance18.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbHeaderPlacement.DisplayLayout.GroupByBox.Appearance = Appearance18
        Appearance19.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbHeaderPlacement.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance19
        Me.cmbHeaderPlacement.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance20.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance20.BackColor2 = System.Drawing.SystemColors.Control
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance20.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbHeaderPlacement.DisplayLayout.GroupByBox.PromptAppearance = Appearance20
        Me.cmbHeaderPlacement.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbHeaderPlacement.DisplayLayout.MaxRowScrollRegions = 1
        Appearance21.BackColor = System.Drawing.SystemColors.Window
        Appearance21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbHeaderPlacement.DisplayLayout.Override.ActiveCellAppearance = Appearance21
        Appearance22.BackColor = System.Drawing.SystemColors.Highlight
        Appearance22.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbHeaderPlacement.DisplayLayout.Override.ActiveRowAppearance = Appearance22
        Me.cmbHeaderPlacement.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbHeaderPlacement.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance23.BackColor = System.Drawing.SystemColors.Window
        Me.cmbHeaderPlacement.DisplayLayout.Override.CardAreaAppearance = Appearance23
        Appearance24.BorderColor = System.Drawing.Color.Silver
        Appearance24.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbHeaderPlacement.DisplayLayout.Override.CellAppearance = Appearance24
        Me.cmbHeaderPlacement.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbHeaderPlacement.DisplayLayout.Override.CellPadding = 0
        Appearance25.BackColor = System.Drawing.SystemColors.Control
        Appearance25.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance25.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance25.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbHeaderPlacement.DisplayLayout.Override.GroupByRowAppearance = Appearance25
        resources.ApplyResources(Appearance26, "Appearance26")
        Me.cmbHeaderPlacement.DisplayLayout.Override.HeaderAppearance = Appearance26
        Me.cmbHeaderPlacement.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbHeaderPlacement.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance27.BackColor = System.Drawing.SystemColors.Window
        Appearance27.BorderColor = System.Drawing.Color.Silver
        Me.cmbHeaderPlacement.DisplayLayout.Override.RowAppearance = Appearance27
        Me.cmbHeaderPlacement.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance28.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbHeaderPlacement.DisplayLayout.Override.TemplateAddRowAppearance = Appearance28
        Me.cmbHeaderPlacement.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbHeaderPlacement.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbHeaderPlacement.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbHeaderPlacement.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.cmbHeaderPlacement.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        resources.ApplyResources(Me.cmbHeaderPlacement, "cmbHeaderPlacement")
        Me.cmbHeaderPlacement.Name = "cmbHeaderPlacement"
        '
        'ultraTabPageControl9
        '
        resources.ApplyResources(Me.ultraTabPageControl9, "ultraTabPageControl9")
        Me.ultraTabPageControl9.Name = "ultraTabPageControl9"
        '
        'btnTitle
        '
        resources.ApplyResources(Me.btnTitle, "btnTitle")
        Me.btnTitle.Name = "btnTitle"
        '
        'tabControl
        '
        Appearance29.BackColor = System.Drawing.SystemColors.Control
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.tabControl.ClientAreaAppearance = Appearance29
        Me.tabControl.Controls.Add(Me.ultraTabSharedControlsPage1)
        Me.tabControl.Controls.Add(Me.ultraTabPageControl3)
        Me.tabControl.Controls.Add(Me.ultraTabPageControl9)
        Me.tabControl.Controls.Add(Me.ultraTabPageControl11)
        resources.ApplyResources(Me.tabControl, "tabControl")
        Me.tabControl.InterRowSpacing = New Infragistics.Win.DefaultableInteger(2)
        Me.tabControl.MaxVisibleTabRows = 7
        Me.tabControl.Name = "tabControl"
        Me.tabControl.SharedControls.AddRange(New System.Windows.Forms.Control() {Me.grpBoxControlPanel, Me.grpBoxGrid, Me.grpBoxExplanation})
        Me.tabControl.SharedControlsPage = Me.ultraTabSharedControlsPage1
        Me.tabControl.ShowPartialTabs = Infragistics.Win.DefaultableBoolean.[True]
        Me.tabControl.ShowTabListButton = Infragistics.Win.DefaultableBoolean.[False]
        Me.tabControl.TabLayoutStyle = Infragistics.Win.UltraWinTabs.TabLayoutStyle.SingleRowFixed
        UltraTab1.Key = "HotTrackingAppearances"
        UltraTab1.TabPage = Me.ultraTabPageControl11
        resources.ApplyResources(UltraTab1, "UltraTab1")
        UltraTab1.ForceApplyResources = ""
        UltraTab2.Key = "NonRepeatingHeaders"
        UltraTab2.TabPage = Me.ultraTabPageControl3
        resources.ApplyResources(UltraTab2, "UltraTab2")
        UltraTab2.ForceApplyResources = ""
        UltraTab3.Key = "HeaderRowSummaryTooltips"
        UltraTab3.TabPage = Me.ultraTabPageControl9
        resources.ApplyResources(UltraTab3, "UltraTab3")
        UltraTab3.ForceApplyResources = ""
        Me.tabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3})
        Me.tabControl.TabsPerRow = 2
        Me.tabControl.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'ultraTabSharedControlsPage1
        '
        Me.ultraTabSharedControlsPage1.Controls.Add(Me.grpBoxControlPanel)
        Me.ultraTabSharedControlsPage1.Controls.Add(Me.grpBoxGrid)
        Me.ultraTabSharedControlsPage1.Controls.Add(Me.grpBoxExplanation)
        resources.ApplyResources(Me.ultraTabSharedControlsPage1, "ultraTabSharedControlsPage1")
        Me.ultraTabSharedControlsPage1.Name = "ultraTabSharedControlsPage1"
        '
        'frm53MiscFeatures
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.tabControl)
        Me.Controls.Add(Me.btnTitle)
        Me.Name = "frm53MiscFeatures"
        Me.ultraTabPageControl11.ResumeLayout(False)
        Me.pnlHotTrackingAppearances.ResumeLayout(False)
        CType(Me.grpBoxControlPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBoxControlPanel.ResumeLayout(False)
        CType(Me.grpBoxGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBoxGrid.ResumeLayout(False)
        CType(Me.grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpBoxExplanation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBoxExplanation.ResumeLayout(False)
        Me.ultraExpandableGroupBoxPanel1.ResumeLayout(False)
        Me.ultraTabPageControl3.ResumeLayout(False)
        Me.pnlNonRepeatingHeaders.ResumeLayout(False)
        Me.pnlNonRepeatingHeaders.PerformLayout()
        CType(Me.cmbHeaderPlacement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabControl.ResumeLayout(False)
        Me.ultraTabSharedControlsPage1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnTitle As System.Windows.Forms.Button
    Friend WithEvents tabControl As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents ultraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents ultraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents pnlNonRepeatingHeaders As System.Windows.Forms.Panel
    Friend WithEvents lblHeaderPlacement As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmbHeaderPlacement As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ultraTabPageControl9 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ultraTabPageControl11 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents pnlHotTrackingAppearances As System.Windows.Forms.Panel
    Friend WithEvents btnHotTrackRowCellAppearance As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnHotTrackRowSelectorAppearance As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnHotTrackHeaderAppearance As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnHotTrackCellAppearance As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnHotTrackRowAppearance As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lblGap As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents grpBoxControlPanel As Infragistics.Win.Misc.UltraExpandableGroupBox
    Friend WithEvents ultraExpandableGroupBoxPanel2 As Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
    Friend WithEvents grpBoxGrid As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents grid As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents grpBoxExplanation As Infragistics.Win.Misc.UltraExpandableGroupBox
    Friend WithEvents ultraExpandableGroupBoxPanel1 As Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
    Friend WithEvents btnHotTrackGroupByRowAppearance As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lblExplanation As Infragistics.Win.Misc.UltraLabel
End Class
End Namespace
