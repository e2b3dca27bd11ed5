Namespace SamplesExplorer
Partial Class frmExcelFiltering
  Inherits System.Windows.Forms.Form

  'Form overrides dispose to clean up the component list.
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing AndAlso components IsNot Nothing Then
      components.Dispose()
    End If
    MyBase.Dispose(disposing)
  End Sub

  'Required by the Windows Form Designer
  Private components As System.ComponentModel.IContainer = Nothing

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container
    Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmExcelFiltering))
    Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
    Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
    Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Me.gridData = New Infragistics.Win.UltraWinGrid.UltraGrid
    Me.panelHeader = New Infragistics.Win.Misc.UltraPanel
    Me.btnTitle = New System.Windows.Forms.Button
    Me.lblImportantNote = New Infragistics.Win.Misc.UltraLabel
    Me.groupInformation = New Infragistics.Win.Misc.UltraGroupBox
    Me.ultraGridFilterUIProvider1 = New Infragistics.Win.SupportDialogs.FilterUIProvider.UltraGridFilterUIProvider(Me.components)
    Me.cboFunctionality = New Infragistics.Win.UltraWinEditors.UltraComboEditor
    Me.lblFilteringSelection = New Infragistics.Win.Misc.UltraLabel
    CType(Me.gridData, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.panelHeader.ClientArea.SuspendLayout()
    Me.panelHeader.SuspendLayout()
    CType(Me.groupInformation, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.groupInformation.SuspendLayout()
    CType(Me.cboFunctionality, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'gridData
    '
    Appearance1.BackColor = System.Drawing.SystemColors.Window
    Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
    Me.gridData.DisplayLayout.Appearance = Appearance1
    Me.gridData.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
    Me.gridData.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
    Appearance2.BackColor = System.Drawing.SystemColors.ActiveBorder
    Appearance2.BackColor2 = System.Drawing.SystemColors.ControlDark
    Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Appearance2.BorderColor = System.Drawing.SystemColors.Window
    Me.gridData.DisplayLayout.GroupByBox.Appearance = Appearance2
    Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
    Me.gridData.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance3
    Me.gridData.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
    Appearance4.BackColor = System.Drawing.SystemColors.ControlLightLight
    Appearance4.BackColor2 = System.Drawing.SystemColors.Control
    Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
    Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
    Me.gridData.DisplayLayout.GroupByBox.PromptAppearance = Appearance4
    Me.gridData.DisplayLayout.MaxColScrollRegions = 1
    Me.gridData.DisplayLayout.MaxRowScrollRegions = 1
    Appearance5.BackColor = System.Drawing.SystemColors.Window
    Appearance5.ForeColor = System.Drawing.SystemColors.ControlText
    Me.gridData.DisplayLayout.Override.ActiveCellAppearance = Appearance5
    Appearance6.BackColor = System.Drawing.SystemColors.Highlight
    Appearance6.ForeColor = System.Drawing.SystemColors.HighlightText
    Me.gridData.DisplayLayout.Override.ActiveRowAppearance = Appearance6
    Me.gridData.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
    Me.gridData.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
    Appearance7.BackColor = System.Drawing.SystemColors.Window
    Me.gridData.DisplayLayout.Override.CardAreaAppearance = Appearance7
    Appearance8.BorderColor = System.Drawing.Color.Silver
    Appearance8.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
    Me.gridData.DisplayLayout.Override.CellAppearance = Appearance8
    Me.gridData.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
    Me.gridData.DisplayLayout.Override.CellPadding = 0
    Appearance9.BackColor = System.Drawing.SystemColors.Control
    Appearance9.BackColor2 = System.Drawing.SystemColors.ControlDark
    Appearance9.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
    Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
    Appearance9.BorderColor = System.Drawing.SystemColors.Window
    Me.gridData.DisplayLayout.Override.GroupByRowAppearance = Appearance9
    resources.ApplyResources(Appearance10, "Appearance10")
    Me.gridData.DisplayLayout.Override.HeaderAppearance = Appearance10
    Me.gridData.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
    Me.gridData.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
    Appearance11.BackColor = System.Drawing.SystemColors.Window
    Appearance11.BorderColor = System.Drawing.Color.Silver
    Me.gridData.DisplayLayout.Override.RowAppearance = Appearance11
    Me.gridData.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
    Appearance12.BackColor = System.Drawing.SystemColors.ControlLight
    Me.gridData.DisplayLayout.Override.TemplateAddRowAppearance = Appearance12
    Me.gridData.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
    Me.gridData.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
    Me.gridData.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
    resources.ApplyResources(Me.gridData, "gridData")
    Me.gridData.Name = "gridData"
    '
    'panelHeader
    '
    Me.panelHeader.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
    '
    'panelHeader.ClientArea
    '
    Me.panelHeader.ClientArea.Controls.Add(Me.btnTitle)
    resources.ApplyResources(Me.panelHeader, "panelHeader")
    Me.panelHeader.Name = "panelHeader"
    '
    'btnTitle
    '
    resources.ApplyResources(Me.btnTitle, "btnTitle")
    Me.btnTitle.Name = "btnTitle"
    Me.btnTitle.UseVisualStyleBackColor = True
    '
    'lblImportantNote
    '
    resources.ApplyResources(Me.lblImportantNote, "lblImportantNote")
    Me.lblImportantNote.Name = "lblImportantNote"
    '
    'groupInformation
    '
    Me.groupInformation.Controls.Add(Me.lblImportantNote)
    resources.ApplyResources(Me.groupInformation, "groupInformation")
    Me.groupInformation.Name = "groupInformation"
    '
    'cboFunctionality
    '
    Me.cboFunctionality.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
    ValueListItem1.DataValue = "HideItemsFilteredByOtherColumns"
    resources.ApplyResources(ValueListItem1, "valueListItem1")
    ValueListItem1.ForceApplyResources = ""
    ValueListItem2.DataValue = "ShowAllItems"
    resources.ApplyResources(ValueListItem2, "valueListItem2")
    ValueListItem2.ForceApplyResources = ""
    Me.cboFunctionality.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2})
    Me.cboFunctionality.LimitToList = True
    resources.ApplyResources(Me.cboFunctionality, "cboFunctionality")
    Me.cboFunctionality.Name = "cboFunctionality"
    Me.cboFunctionality.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDI
    '
    'lblFilteringSelection
    '
    Appearance13.FontData.BoldAsString = resources.GetString("resource.BoldAsString")
    resources.ApplyResources(Appearance13, "Appearance13")
    Me.lblFilteringSelection.Appearance = Appearance13
    resources.ApplyResources(Me.lblFilteringSelection, "lblFilteringSelection")
    Me.lblFilteringSelection.Name = "lblFilteringSelection"
    Me.lblFilteringSelection.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDI
    '
    'frmExcelFiltering
    '
    resources.ApplyResources(Me, "$this")
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.Controls.Add(Me.lblFilteringSelection)
    Me.Controls.Add(Me.cboFunctionality)
    Me.Controls.Add(Me.gridData)
    Me.Controls.Add(Me.panelHeader)
    Me.Controls.Add(Me.groupInformation)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
    Me.MaximizeBox = False
    Me.Name = "frmExcelFiltering"
    CType(Me.gridData, System.ComponentModel.ISupportInitialize).EndInit()
    Me.panelHeader.ClientArea.ResumeLayout(False)
    Me.panelHeader.ResumeLayout(False)
    CType(Me.groupInformation, System.ComponentModel.ISupportInitialize).EndInit()
    Me.groupInformation.ResumeLayout(False)
    CType(Me.cboFunctionality, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Private WithEvents gridData As Infragistics.Win.UltraWinGrid.UltraGrid
  Private panelHeader As Infragistics.Win.Misc.UltraPanel
  Private lblImportantNote As Infragistics.Win.Misc.UltraLabel
  Private groupInformation As Infragistics.Win.Misc.UltraGroupBox
  Private ultraGridFilterUIProvider1 As Infragistics.Win.SupportDialogs.FilterUIProvider.UltraGridFilterUIProvider
  Private WithEvents cboFunctionality As Infragistics.Win.UltraWinEditors.UltraComboEditor
  Private lblFilteringSelection As Infragistics.Win.Misc.UltraLabel
  Friend WithEvents btnTitle As System.Windows.Forms.Button
End Class
End Namespace
