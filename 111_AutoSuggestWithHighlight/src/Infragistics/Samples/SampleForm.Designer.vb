Imports Microsoft.VisualBasic
Imports System
Namespace Infragistics.Samples
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SampleForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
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
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem200 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem201 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem202 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem203 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem204 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem205 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem206 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem207 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SampleForm))
        Me.UltraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me._Form1_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form1_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form1_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form1_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me.MainPanel = New Infragistics.Win.Misc.UltraPanel()
        Me.lblGrid = New Infragistics.Win.Misc.UltraLabel()
        Me.lblComboEditor = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.ultraComboEditor1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.SplitterRight = New Infragistics.Win.Misc.UltraSplitter()
        Me.PanelRight = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel1 = New Infragistics.Win.Misc.UltraPanel()
        Me.gbxAutoCompleteMode = New Infragistics.Win.Misc.UltraGroupBox()
        Me.optionAutoComplete = New Infragistics.Win.UltraWinEditors.UltraOptionSet()
        Me.gbxAutoSuggestFilterMode = New Infragistics.Win.Misc.UltraGroupBox()
        Me.optionAutoSuggestFilter = New Infragistics.Win.UltraWinEditors.UltraOptionSet()
        Me.gbxAppearanceHighlights = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ucpBackground = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
        Me.ucpForeground = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
        Me.btnStrikeout = New Infragistics.Win.Misc.UltraButton()
        Me.lblBackground = New Infragistics.Win.Misc.UltraLabel()
        Me.btnUnderline = New Infragistics.Win.Misc.UltraButton()
        Me.lblForeground = New Infragistics.Win.Misc.UltraLabel()
        Me.btnItalic = New Infragistics.Win.Misc.UltraButton()
        Me.lblFontWeight = New Infragistics.Win.Misc.UltraLabel()
        Me.btnBold = New Infragistics.Win.Misc.UltraButton()
        Me.SplitterTop = New Infragistics.Win.Misc.UltraSplitter()
        Me.PanelTop = New Infragistics.Win.Misc.UltraPanel()
        Me.sampleInfo = New Infragistics.Extension.SampleInfoControl()
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainPanel.ClientArea.SuspendLayout()
        Me.MainPanel.SuspendLayout()
        CType(Me.ultraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraComboEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelRight.ClientArea.SuspendLayout()
        Me.PanelRight.SuspendLayout()
        Me.UltraPanel1.ClientArea.SuspendLayout()
        Me.UltraPanel1.SuspendLayout()
        CType(Me.gbxAutoCompleteMode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxAutoCompleteMode.SuspendLayout()
        CType(Me.optionAutoComplete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxAutoSuggestFilterMode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxAutoSuggestFilterMode.SuspendLayout()
        CType(Me.optionAutoSuggestFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxAppearanceHighlights, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxAppearanceHighlights.SuspendLayout()
        CType(Me.ucpBackground, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ucpForeground, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTop.ClientArea.SuspendLayout()
        Me.PanelTop.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraFormManager1
        '
        Me.UltraFormManager1.Form = Me
        Me.UltraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedSmall
        Me.UltraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_Form1_UltraFormManager_Dock_Area_Left
        '
        Me._Form1_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._Form1_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left
        Me._Form1_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_UltraFormManager_Dock_Area_Left.FormManager = Me.UltraFormManager1
        Me._Form1_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 8
        resources.ApplyResources(Me._Form1_UltraFormManager_Dock_Area_Left, "_Form1_UltraFormManager_Dock_Area_Left")
        Me._Form1_UltraFormManager_Dock_Area_Left.Name = "_Form1_UltraFormManager_Dock_Area_Left"
        '
        '_Form1_UltraFormManager_Dock_Area_Right
        '
        Me._Form1_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._Form1_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right
        Me._Form1_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_UltraFormManager_Dock_Area_Right.FormManager = Me.UltraFormManager1
        Me._Form1_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 8
        resources.ApplyResources(Me._Form1_UltraFormManager_Dock_Area_Right, "_Form1_UltraFormManager_Dock_Area_Right")
        Me._Form1_UltraFormManager_Dock_Area_Right.Name = "_Form1_UltraFormManager_Dock_Area_Right"
        '
        '_Form1_UltraFormManager_Dock_Area_Top
        '
        Me._Form1_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._Form1_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top
        Me._Form1_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_UltraFormManager_Dock_Area_Top.FormManager = Me.UltraFormManager1
        resources.ApplyResources(Me._Form1_UltraFormManager_Dock_Area_Top, "_Form1_UltraFormManager_Dock_Area_Top")
        Me._Form1_UltraFormManager_Dock_Area_Top.Name = "_Form1_UltraFormManager_Dock_Area_Top"
        '
        '_Form1_UltraFormManager_Dock_Area_Bottom
        '
        Me._Form1_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._Form1_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom
        Me._Form1_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_UltraFormManager_Dock_Area_Bottom.FormManager = Me.UltraFormManager1
        Me._Form1_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        resources.ApplyResources(Me._Form1_UltraFormManager_Dock_Area_Bottom, "_Form1_UltraFormManager_Dock_Area_Bottom")
        Me._Form1_UltraFormManager_Dock_Area_Bottom.Name = "_Form1_UltraFormManager_Dock_Area_Bottom"
        '
        'MainPanel
        '
        '
        'MainPanel.ClientArea
        '
        Me.MainPanel.ClientArea.Controls.Add(Me.lblGrid)
        Me.MainPanel.ClientArea.Controls.Add(Me.lblComboEditor)
        Me.MainPanel.ClientArea.Controls.Add(Me.ultraGrid1)
        Me.MainPanel.ClientArea.Controls.Add(Me.ultraComboEditor1)
        Me.MainPanel.ClientArea.Controls.Add(Me.SplitterRight)
        Me.MainPanel.ClientArea.Controls.Add(Me.PanelRight)
        Me.MainPanel.ClientArea.Controls.Add(Me.SplitterTop)
        Me.MainPanel.ClientArea.Controls.Add(Me.PanelTop)
        resources.ApplyResources(Me.MainPanel, "MainPanel")
        Me.MainPanel.Name = "MainPanel"
        '
        'lblGrid
        '
        resources.ApplyResources(Appearance1, "Appearance1")
        Me.lblGrid.Appearance = Appearance1
        resources.ApplyResources(Me.lblGrid, "lblGrid")
        Me.lblGrid.Name = "lblGrid"
        '
        'lblComboEditor
        '
        resources.ApplyResources(Appearance2, "Appearance2")
        Me.lblComboEditor.Appearance = Appearance2
        resources.ApplyResources(Me.lblComboEditor, "lblComboEditor")
        Me.lblComboEditor.Name = "lblComboEditor"
        '
        'ultraGrid1
        '
        resources.ApplyResources(Me.ultraGrid1, "ultraGrid1")
        Appearance3.BackColor = System.Drawing.SystemColors.Window
        Appearance3.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ultraGrid1.DisplayLayout.Appearance = Appearance3
        Me.ultraGrid1.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.ultraGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ultraGrid1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance4.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance4.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.BorderColor = System.Drawing.SystemColors.Window
        Me.ultraGrid1.DisplayLayout.GroupByBox.Appearance = Appearance4
        Appearance5.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ultraGrid1.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance5
        Me.ultraGrid1.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance6.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance6.BackColor2 = System.Drawing.SystemColors.Control
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance6.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ultraGrid1.DisplayLayout.GroupByBox.PromptAppearance = Appearance6
        Me.ultraGrid1.DisplayLayout.MaxColScrollRegions = 1
        Me.ultraGrid1.DisplayLayout.MaxRowScrollRegions = 1
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Appearance7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ultraGrid1.DisplayLayout.Override.ActiveCellAppearance = Appearance7
        Appearance8.BackColor = System.Drawing.SystemColors.Highlight
        Appearance8.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ultraGrid1.DisplayLayout.Override.ActiveRowAppearance = Appearance8
        Me.ultraGrid1.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnBottom
        Me.ultraGrid1.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ultraGrid1.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance9.BackColor = System.Drawing.SystemColors.Window
        Me.ultraGrid1.DisplayLayout.Override.CardAreaAppearance = Appearance9
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Appearance10.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ultraGrid1.DisplayLayout.Override.CellAppearance = Appearance10
        Me.ultraGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ultraGrid1.DisplayLayout.Override.CellPadding = 0
        Appearance11.BackColor = System.Drawing.SystemColors.Control
        Appearance11.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance11.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance11.BorderColor = System.Drawing.SystemColors.Window
        Me.ultraGrid1.DisplayLayout.Override.GroupByRowAppearance = Appearance11
        resources.ApplyResources(Appearance12, "Appearance12")
        Me.ultraGrid1.DisplayLayout.Override.HeaderAppearance = Appearance12
        Me.ultraGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ultraGrid1.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance13.BackColor = System.Drawing.SystemColors.Window
        Appearance13.BorderColor = System.Drawing.Color.Silver
        Me.ultraGrid1.DisplayLayout.Override.RowAppearance = Appearance13
        Me.ultraGrid1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance14.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ultraGrid1.DisplayLayout.Override.TemplateAddRowAppearance = Appearance14
        Me.ultraGrid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.ultraGrid1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ultraGrid1.Name = "ultraGrid1"
        '
        'ultraComboEditor1
        '
        resources.ApplyResources(Me.ultraComboEditor1, "ultraComboEditor1")
        Me.ultraComboEditor1.Name = "ultraComboEditor1"
        '
        'SplitterRight
        '
        Me.SplitterRight.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.SplitterRight, "SplitterRight")
        Me.SplitterRight.Name = "SplitterRight"
        Me.SplitterRight.RestoreExtent = 240
        '
        'PanelRight
        '
        Me.PanelRight.AutoScroll = True
        Me.PanelRight.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        '
        'PanelRight.ClientArea
        '
        Me.PanelRight.ClientArea.Controls.Add(Me.UltraPanel1)
        resources.ApplyResources(Me.PanelRight, "PanelRight")
        Me.PanelRight.Name = "PanelRight"
        '
        'UltraPanel1
        '
        Me.UltraPanel1.AutoScroll = True
        Me.UltraPanel1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        '
        'UltraPanel1.ClientArea
        '
        Me.UltraPanel1.ClientArea.Controls.Add(Me.gbxAutoCompleteMode)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.gbxAutoSuggestFilterMode)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.gbxAppearanceHighlights)
        resources.ApplyResources(Me.UltraPanel1, "UltraPanel1")
        Me.UltraPanel1.Name = "UltraPanel1"
        '
        'gbxAutoCompleteMode
        '
        resources.ApplyResources(Me.gbxAutoCompleteMode, "gbxAutoCompleteMode")
        Me.gbxAutoCompleteMode.Controls.Add(Me.optionAutoComplete)
        Me.gbxAutoCompleteMode.Name = "gbxAutoCompleteMode"
        '
        'optionAutoComplete
        '
        Appearance15.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Me.optionAutoComplete.Appearance = Appearance15
        Me.optionAutoComplete.CheckedIndex = 4
        ValueListItem200.DataValue = "Default"
        resources.ApplyResources(ValueListItem200, "valueListItem5")
        ValueListItem200.ForceApplyResources = ""
        ValueListItem201.DataValue = "None"
        resources.ApplyResources(ValueListItem201, "valueListItem4")
        ValueListItem201.ForceApplyResources = ""
        ValueListItem202.DataValue = "Append"
        resources.ApplyResources(ValueListItem202, "valueListItem6")
        ValueListItem202.ForceApplyResources = ""
        ValueListItem203.DataValue = "Suggest"
        resources.ApplyResources(ValueListItem203, "valueListItem1")
        ValueListItem203.ForceApplyResources = ""
        ValueListItem204.DataValue = "AppendSuggest"
        resources.ApplyResources(ValueListItem204, "valueListItem2")
        ValueListItem204.ForceApplyResources = ""
        Me.optionAutoComplete.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem200, ValueListItem201, ValueListItem202, ValueListItem203, ValueListItem204})
        Me.optionAutoComplete.ItemSpacingVertical = 9
        resources.ApplyResources(Me.optionAutoComplete, "optionAutoComplete")
        Me.optionAutoComplete.Name = "optionAutoComplete"
        '
        'gbxAutoSuggestFilterMode
        '
        Me.gbxAutoSuggestFilterMode.Controls.Add(Me.optionAutoSuggestFilter)
        resources.ApplyResources(Me.gbxAutoSuggestFilterMode, "gbxAutoSuggestFilterMode")
        Me.gbxAutoSuggestFilterMode.Name = "gbxAutoSuggestFilterMode"
        '
        'optionAutoSuggestFilter
        '
        Appearance16.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Me.optionAutoSuggestFilter.Appearance = Appearance16
        Me.optionAutoSuggestFilter.CheckedIndex = 2
        ValueListItem205.DataValue = "Default"
        resources.ApplyResources(ValueListItem205, "valueListItem7")
        ValueListItem205.ForceApplyResources = ""
        ValueListItem206.DataValue = "StartsWith"
        resources.ApplyResources(ValueListItem206, "valueListItem8")
        ValueListItem206.ForceApplyResources = ""
        ValueListItem207.DataValue = "Contains"
        resources.ApplyResources(ValueListItem207, "valueListItem3")
        ValueListItem207.ForceApplyResources = ""
        Me.optionAutoSuggestFilter.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem205, ValueListItem206, ValueListItem207})
        Me.optionAutoSuggestFilter.ItemSpacingVertical = 9
        resources.ApplyResources(Me.optionAutoSuggestFilter, "optionAutoSuggestFilter")
        Me.optionAutoSuggestFilter.Name = "optionAutoSuggestFilter"
        '
        'gbxAppearanceHighlights
        '
        resources.ApplyResources(Me.gbxAppearanceHighlights, "gbxAppearanceHighlights")
        Me.gbxAppearanceHighlights.Controls.Add(Me.ucpBackground)
        Me.gbxAppearanceHighlights.Controls.Add(Me.ucpForeground)
        Me.gbxAppearanceHighlights.Controls.Add(Me.btnStrikeout)
        Me.gbxAppearanceHighlights.Controls.Add(Me.lblBackground)
        Me.gbxAppearanceHighlights.Controls.Add(Me.btnUnderline)
        Me.gbxAppearanceHighlights.Controls.Add(Me.lblForeground)
        Me.gbxAppearanceHighlights.Controls.Add(Me.btnItalic)
        Me.gbxAppearanceHighlights.Controls.Add(Me.lblFontWeight)
        Me.gbxAppearanceHighlights.Controls.Add(Me.btnBold)
        Me.gbxAppearanceHighlights.Name = "gbxAppearanceHighlights"
        '
        'ucpBackground
        '
        resources.ApplyResources(Me.ucpBackground, "ucpBackground")
        Me.ucpBackground.Name = "ucpBackground"
        '
        'ucpForeground
        '
        resources.ApplyResources(Me.ucpForeground, "ucpForeground")
        Me.ucpForeground.Name = "ucpForeground"
        '
        'btnStrikeout
        '
        Me.btnStrikeout.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ToolbarButton
        resources.ApplyResources(Me.btnStrikeout, "btnStrikeout")
        Me.btnStrikeout.Name = "btnStrikeout"
        Me.btnStrikeout.ShowFocusRect = False
        '
        'lblBackground
        '
        resources.ApplyResources(Appearance17, "Appearance17")
        Me.lblBackground.Appearance = Appearance17
        resources.ApplyResources(Me.lblBackground, "lblBackground")
        Me.lblBackground.Name = "lblBackground"
        '
        'btnUnderline
        '
        Me.btnUnderline.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ToolbarButton
        resources.ApplyResources(Me.btnUnderline, "btnUnderline")
        Me.btnUnderline.Name = "btnUnderline"
        Me.btnUnderline.ShowFocusRect = False
        '
        'lblForeground
        '
        resources.ApplyResources(Appearance18, "Appearance18")
        Me.lblForeground.Appearance = Appearance18
        resources.ApplyResources(Me.lblForeground, "lblForeground")
        Me.lblForeground.Name = "lblForeground"
        '
        'btnItalic
        '
        Me.btnItalic.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ToolbarButton
        resources.ApplyResources(Me.btnItalic, "btnItalic")
        Me.btnItalic.Name = "btnItalic"
        Me.btnItalic.ShowFocusRect = False
        '
        'lblFontWeight
        '
        resources.ApplyResources(Appearance19, "Appearance19")
        Me.lblFontWeight.Appearance = Appearance19
        resources.ApplyResources(Me.lblFontWeight, "lblFontWeight")
        Me.lblFontWeight.Name = "lblFontWeight"
        '
        'btnBold
        '
        Me.btnBold.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ToolbarButton
        resources.ApplyResources(Me.btnBold, "btnBold")
        Me.btnBold.Name = "btnBold"
        Me.btnBold.ShowFocusRect = False
        '
        'SplitterTop
        '
        Me.SplitterTop.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.SplitterTop, "SplitterTop")
        Me.SplitterTop.Name = "SplitterTop"
        Me.SplitterTop.RestoreExtent = 80
        '
        'PanelTop
        '
        Me.PanelTop.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        '
        'PanelTop.ClientArea
        '
        Me.PanelTop.ClientArea.Controls.Add(Me.sampleInfo)
        resources.ApplyResources(Me.PanelTop, "PanelTop")
        Me.PanelTop.Name = "PanelTop"
        '
        'sampleInfo
        '
        Me.sampleInfo.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.sampleInfo, "sampleInfo")
        Me.sampleInfo.Name = "sampleInfo"
        Me.sampleInfo.SampleCodeCSharp = Nothing
        Me.sampleInfo.SampleCodeVBasic = ""
        Me.sampleInfo.SampleDescription = "TODO: set sample description in code-behind"
        Me.sampleInfo.SampleTitle = "Code Sample Viewer"
        '
        'SampleForm
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Controls.Add(Me.MainPanel)
        Me.Controls.Add(Me._Form1_UltraFormManager_Dock_Area_Left)
        Me.Controls.Add(Me._Form1_UltraFormManager_Dock_Area_Right)
        Me.Controls.Add(Me._Form1_UltraFormManager_Dock_Area_Top)
        Me.Controls.Add(Me._Form1_UltraFormManager_Dock_Area_Bottom)
        Me.Name = "SampleName"
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainPanel.ClientArea.ResumeLayout(False)
        Me.MainPanel.ClientArea.PerformLayout()
        Me.MainPanel.ResumeLayout(False)
        CType(Me.ultraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraComboEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelRight.ClientArea.ResumeLayout(False)
        Me.PanelRight.ResumeLayout(False)
        Me.UltraPanel1.ClientArea.ResumeLayout(False)
        Me.UltraPanel1.ResumeLayout(False)
        CType(Me.gbxAutoCompleteMode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxAutoCompleteMode.ResumeLayout(False)
        CType(Me.optionAutoComplete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxAutoSuggestFilterMode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxAutoSuggestFilterMode.ResumeLayout(False)
        CType(Me.optionAutoSuggestFilter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxAppearanceHighlights, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxAppearanceHighlights.ResumeLayout(False)
        Me.gbxAppearanceHighlights.PerformLayout()
        CType(Me.ucpBackground, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucpForeground, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTop.ClientArea.ResumeLayout(False)
        Me.PanelTop.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager
    Friend WithEvents _Form1_UltraFormManager_Dock_Area_Left As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _Form1_UltraFormManager_Dock_Area_Right As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _Form1_UltraFormManager_Dock_Area_Top As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _Form1_UltraFormManager_Dock_Area_Bottom As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents MainPanel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents SplitterTop As Infragistics.Win.Misc.UltraSplitter
    Friend WithEvents sampleInfo As Infragistics.Extension.SampleInfoControl
    Private WithEvents PanelTop As Infragistics.Win.Misc.UltraPanel
    Private WithEvents PanelRight As Infragistics.Win.Misc.UltraPanel
    Private WithEvents lblGrid As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblComboEditor As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ultraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Private WithEvents ultraComboEditor1 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents UltraPanel1 As Infragistics.Win.Misc.UltraPanel
    Private WithEvents gbxAutoCompleteMode As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents optionAutoComplete As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Private WithEvents gbxAutoSuggestFilterMode As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents optionAutoSuggestFilter As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Private WithEvents gbxAppearanceHighlights As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents ucpBackground As Infragistics.Win.UltraWinEditors.UltraColorPicker
    Private WithEvents ucpForeground As Infragistics.Win.UltraWinEditors.UltraColorPicker
    Private WithEvents btnStrikeout As Infragistics.Win.Misc.UltraButton
    Private WithEvents lblBackground As Infragistics.Win.Misc.UltraLabel
    Private WithEvents btnUnderline As Infragistics.Win.Misc.UltraButton
    Private WithEvents lblForeground As Infragistics.Win.Misc.UltraLabel
    Private WithEvents btnItalic As Infragistics.Win.Misc.UltraButton
    Private WithEvents lblFontWeight As Infragistics.Win.Misc.UltraLabel
    Private WithEvents btnBold As Infragistics.Win.Misc.UltraButton
    Private WithEvents SplitterRight As Infragistics.Win.Misc.UltraSplitter

End Class
End Namespace
