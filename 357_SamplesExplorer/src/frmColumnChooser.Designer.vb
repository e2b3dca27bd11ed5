Namespace SamplesExplorer
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmColumnChooser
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
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnTitle As System.Windows.Forms.Button
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmColumnChooser))
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.ultraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.ultraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.label1 = New System.Windows.Forms.Label
        Me.ultraGridColumnChooser1 = New Infragistics.Win.UltraWinGrid.UltraGridColumnChooser
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.ultraGroupBoxColumnSettings = New Infragistics.Win.Misc.UltraGroupBox
        Me.ultraTextEditorColumnCaption = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.ultraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.ultraCheckEditorExcludeFromColumnChooser = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.ultraComboEditorColumn = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.ultraLabelSelectColumn = New Infragistics.Win.Misc.UltraLabel
        Me.ultraGroupBoxColumnChooserSettings = New Infragistics.Win.Misc.UltraGroupBox
        Me.ultraLabelMultipleBandSupport = New Infragistics.Win.Misc.UltraLabel
        Me.ultraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.ultraComboEditorStyle = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.ultraComboEditorMultipleBandSupport = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.ultraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.ultraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.ultraButtonShowCustomColumnChooserDlg = New Infragistics.Win.Misc.UltraButton
        Me.UltraGrid2 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnTitle = New System.Windows.Forms.Button
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ultraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.ultraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.ultraTabPageControl1.SuspendLayout()
        CType(Me.ultraGridColumnChooser1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraGroupBoxColumnSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBoxColumnSettings.SuspendLayout()
        CType(Me.ultraTextEditorColumnCaption, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraCheckEditorExcludeFromColumnChooser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraComboEditorColumn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraGroupBoxColumnChooserSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBoxColumnChooserSettings.SuspendLayout()
        CType(Me.ultraComboEditorStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraComboEditorMultipleBandSupport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabPageControl2.SuspendLayout()
        CType(Me.UltraGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.ultraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ultraTabPageControl1
        '
        resources.ApplyResources(Me.ultraTabPageControl1, "ultraTabPageControl1")
        Me.ultraTabPageControl1.Controls.Add(Me.ultraLabel3)
        Me.ultraTabPageControl1.Controls.Add(Me.label1)
        Me.ultraTabPageControl1.Controls.Add(Me.ultraGridColumnChooser1)
        Me.ultraTabPageControl1.Controls.Add(Me.UltraGrid1)
        Me.ultraTabPageControl1.Controls.Add(Me.ultraGroupBoxColumnSettings)
        Me.ultraTabPageControl1.Controls.Add(Me.ultraGroupBoxColumnChooserSettings)
        Me.ultraTabPageControl1.Name = "ultraTabPageControl1"
        Me.toolTip1.SetToolTip(Me.ultraTabPageControl1, resources.GetString("ultraTabPageControl1.ToolTip"))
        '
        'ultraLabel3
        '
        resources.ApplyResources(Me.ultraLabel3, "ultraLabel3")
        Me.ultraLabel3.Name = "ultraLabel3"
        Me.toolTip1.SetToolTip(Me.ultraLabel3, resources.GetString("ultraLabel3.ToolTip"))
        '
        'label1
        '
        resources.ApplyResources(Me.label1, "label1")
        Me.label1.Name = "label1"
        Me.toolTip1.SetToolTip(Me.label1, resources.GetString("label1.ToolTip"))
        '
        'ultraGridColumnChooser1
        '
        resources.ApplyResources(Me.ultraGridColumnChooser1, "ultraGridColumnChooser1")
        Appearance31.BackColor = System.Drawing.SystemColors.Window
        Appearance31.BorderColor = System.Drawing.SystemColors.InactiveCaption
        resources.ApplyResources(Appearance31, "Appearance31")
        Me.ultraGridColumnChooser1.DisplayLayout.Appearance = Appearance31
        Me.ultraGridColumnChooser1.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.ultraGridColumnChooser1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.ultraGridColumnChooser1.DisplayLayout.MaxColScrollRegions = 1
        Me.ultraGridColumnChooser1.DisplayLayout.MaxRowScrollRegions = 1
        Me.ultraGridColumnChooser1.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
        Me.ultraGridColumnChooser1.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        Me.ultraGridColumnChooser1.DisplayLayout.Override.AllowRowLayoutCellSizing = Infragistics.Win.UltraWinGrid.RowLayoutSizing.None
        Me.ultraGridColumnChooser1.DisplayLayout.Override.AllowRowLayoutLabelSizing = Infragistics.Win.UltraWinGrid.RowLayoutSizing.None
        Me.ultraGridColumnChooser1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.ultraGridColumnChooser1.DisplayLayout.Override.CellPadding = 2
        Me.ultraGridColumnChooser1.DisplayLayout.Override.ExpansionIndicator = Infragistics.Win.UltraWinGrid.ShowExpansionIndicator.Never
        Me.ultraGridColumnChooser1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.[Select]
        Me.ultraGridColumnChooser1.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Me.ultraGridColumnChooser1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.ultraGridColumnChooser1.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFixed
        Me.ultraGridColumnChooser1.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ultraGridColumnChooser1.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ultraGridColumnChooser1.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ultraGridColumnChooser1.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.None
        Me.ultraGridColumnChooser1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.ultraGridColumnChooser1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ultraGridColumnChooser1.Name = "ultraGridColumnChooser1"
        Me.ultraGridColumnChooser1.SourceGrid = Me.UltraGrid1
        Me.ultraGridColumnChooser1.StyleLibraryName = ""
        Me.ultraGridColumnChooser1.StyleSetName = ""
        Me.toolTip1.SetToolTip(Me.ultraGridColumnChooser1, resources.GetString("ultraGridColumnChooser1.ToolTip"))
        '
        'UltraGrid1
        '
        resources.ApplyResources(Me.UltraGrid1, "UltraGrid1")
        Appearance2.BackColor = System.Drawing.SystemColors.Window
        Appearance2.BorderColor = System.Drawing.SystemColors.InactiveCaption
        resources.ApplyResources(Appearance2, "Appearance2")
        Me.UltraGrid1.DisplayLayout.Appearance = Appearance2
        Me.UltraGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraGrid1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance3.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance3.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.BorderColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Appearance3, "Appearance3")
        Me.UltraGrid1.DisplayLayout.GroupByBox.Appearance = Appearance3
        Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
        resources.ApplyResources(Appearance4, "Appearance4")
        Me.UltraGrid1.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance4
        Me.UltraGrid1.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance5.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance5.BackColor2 = System.Drawing.SystemColors.Control
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance5.ForeColor = System.Drawing.SystemColors.GrayText
        resources.ApplyResources(Appearance5, "Appearance5")
        Me.UltraGrid1.DisplayLayout.GroupByBox.PromptAppearance = Appearance5
        Me.UltraGrid1.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraGrid1.DisplayLayout.MaxRowScrollRegions = 1
        Appearance6.BackColor = System.Drawing.SystemColors.Window
        Appearance6.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Appearance6, "Appearance6")
        Me.UltraGrid1.DisplayLayout.Override.ActiveCellAppearance = Appearance6
        Appearance7.BackColor = System.Drawing.SystemColors.Highlight
        Appearance7.ForeColor = System.Drawing.SystemColors.HighlightText
        resources.ApplyResources(Appearance7, "Appearance7")
        Me.UltraGrid1.DisplayLayout.Override.ActiveRowAppearance = Appearance7
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance8.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Appearance8, "Appearance8")
        Me.UltraGrid1.DisplayLayout.Override.CardAreaAppearance = Appearance8
        Appearance9.BorderColor = System.Drawing.Color.Silver
        resources.ApplyResources(Appearance9, "Appearance9")
        Appearance9.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.UltraGrid1.DisplayLayout.Override.CellAppearance = Appearance9
        Me.UltraGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.UltraGrid1.DisplayLayout.Override.CellPadding = 0
        Appearance10.BackColor = System.Drawing.SystemColors.Control
        Appearance10.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance10.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance10.BorderColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Appearance10, "Appearance10")
        Me.UltraGrid1.DisplayLayout.Override.GroupByRowAppearance = Appearance10
        resources.ApplyResources(Appearance11, "Appearance11")
        Me.UltraGrid1.DisplayLayout.Override.HeaderAppearance = Appearance11
        Me.UltraGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.UltraGrid1.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance12.BackColor = System.Drawing.SystemColors.Window
        Appearance12.BorderColor = System.Drawing.Color.Silver
        resources.ApplyResources(Appearance12, "Appearance12")
        Me.UltraGrid1.DisplayLayout.Override.RowAppearance = Appearance12
        Me.UltraGrid1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance13.BackColor = System.Drawing.SystemColors.ControlLight
        resources.ApplyResources(Appearance13, "Appearance13")
        Me.UltraGrid1.DisplayLayout.Override.TemplateAddRowAppearance = Appearance13
        Me.UltraGrid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.UltraGrid1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraGrid1.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.toolTip1.SetToolTip(Me.UltraGrid1, resources.GetString("UltraGrid1.ToolTip"))
        '
        'ultraGroupBoxColumnSettings
        '
        resources.ApplyResources(Me.ultraGroupBoxColumnSettings, "ultraGroupBoxColumnSettings")
        Me.ultraGroupBoxColumnSettings.Controls.Add(Me.ultraTextEditorColumnCaption)
        Me.ultraGroupBoxColumnSettings.Controls.Add(Me.ultraLabel5)
        Me.ultraGroupBoxColumnSettings.Controls.Add(Me.ultraCheckEditorExcludeFromColumnChooser)
        Me.ultraGroupBoxColumnSettings.Controls.Add(Me.ultraComboEditorColumn)
        Me.ultraGroupBoxColumnSettings.Controls.Add(Me.ultraLabelSelectColumn)
        Me.ultraGroupBoxColumnSettings.Name = "ultraGroupBoxColumnSettings"
        Me.toolTip1.SetToolTip(Me.ultraGroupBoxColumnSettings, resources.GetString("ultraGroupBoxColumnSettings.ToolTip"))
        '
        'ultraTextEditorColumnCaption
        '
        resources.ApplyResources(Me.ultraTextEditorColumnCaption, "ultraTextEditorColumnCaption")
        Me.ultraTextEditorColumnCaption.Name = "ultraTextEditorColumnCaption"
        Me.toolTip1.SetToolTip(Me.ultraTextEditorColumnCaption, resources.GetString("ultraTextEditorColumnCaption.ToolTip"))
        '
        'ultraLabel5
        '
        resources.ApplyResources(Me.ultraLabel5, "ultraLabel5")
        resources.ApplyResources(Appearance34, "Appearance34")
        Me.ultraLabel5.Appearance = Appearance34
        Me.ultraLabel5.Name = "ultraLabel5"
        Me.toolTip1.SetToolTip(Me.ultraLabel5, resources.GetString("ultraLabel5.ToolTip"))
        '
        'ultraCheckEditorExcludeFromColumnChooser
        '
        resources.ApplyResources(Me.ultraCheckEditorExcludeFromColumnChooser, "ultraCheckEditorExcludeFromColumnChooser")
        Me.ultraCheckEditorExcludeFromColumnChooser.Name = "ultraCheckEditorExcludeFromColumnChooser"
        Me.toolTip1.SetToolTip(Me.ultraCheckEditorExcludeFromColumnChooser, resources.GetString("ultraCheckEditorExcludeFromColumnChooser.ToolTip"))
        '
        'ultraComboEditorColumn
        '
        resources.ApplyResources(Me.ultraComboEditorColumn, "ultraComboEditorColumn")
        Me.ultraComboEditorColumn.DropDownListAlignment = Infragistics.Win.DropDownListAlignment.Left
        Me.ultraComboEditorColumn.DropDownListWidth = -1
        Me.ultraComboEditorColumn.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.ultraComboEditorColumn.Name = "ultraComboEditorColumn"
        Me.toolTip1.SetToolTip(Me.ultraComboEditorColumn, resources.GetString("ultraComboEditorColumn.ToolTip"))
        '
        'ultraLabelSelectColumn
        '
        resources.ApplyResources(Me.ultraLabelSelectColumn, "ultraLabelSelectColumn")
        Appearance35.FontData.BoldAsString = resources.GetString("resource.BoldAsString")
        Appearance35.FontData.ItalicAsString = resources.GetString("resource.ItalicAsString")
        Appearance35.FontData.StrikeoutAsString = resources.GetString("resource.StrikeoutAsString")
        Appearance35.FontData.UnderlineAsString = resources.GetString("resource.UnderlineAsString")
        resources.ApplyResources(Appearance35, "Appearance35")
        Me.ultraLabelSelectColumn.Appearance = Appearance35
        Me.ultraLabelSelectColumn.Name = "ultraLabelSelectColumn"
        Me.toolTip1.SetToolTip(Me.ultraLabelSelectColumn, resources.GetString("ultraLabelSelectColumn.ToolTip"))
        '
        'ultraGroupBoxColumnChooserSettings
        '
        resources.ApplyResources(Me.ultraGroupBoxColumnChooserSettings, "ultraGroupBoxColumnChooserSettings")
        Appearance1.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        resources.ApplyResources(Appearance1, "Appearance1")
        Me.ultraGroupBoxColumnChooserSettings.Appearance = Appearance1
        Me.ultraGroupBoxColumnChooserSettings.Controls.Add(Me.ultraLabelMultipleBandSupport)
        Me.ultraGroupBoxColumnChooserSettings.Controls.Add(Me.ultraLabel2)
        Me.ultraGroupBoxColumnChooserSettings.Controls.Add(Me.ultraComboEditorStyle)
        Me.ultraGroupBoxColumnChooserSettings.Controls.Add(Me.ultraComboEditorMultipleBandSupport)
        Me.ultraGroupBoxColumnChooserSettings.Name = "ultraGroupBoxColumnChooserSettings"
        Me.toolTip1.SetToolTip(Me.ultraGroupBoxColumnChooserSettings, resources.GetString("ultraGroupBoxColumnChooserSettings.ToolTip"))
        Me.ultraGroupBoxColumnChooserSettings.UseMnemonic = False
        '
        'ultraLabelMultipleBandSupport
        '
        resources.ApplyResources(Me.ultraLabelMultipleBandSupport, "ultraLabelMultipleBandSupport")
        resources.ApplyResources(Appearance32, "Appearance32")
        Me.ultraLabelMultipleBandSupport.Appearance = Appearance32
        Me.ultraLabelMultipleBandSupport.Name = "ultraLabelMultipleBandSupport"
        Me.toolTip1.SetToolTip(Me.ultraLabelMultipleBandSupport, resources.GetString("ultraLabelMultipleBandSupport.ToolTip"))
        '
        'ultraLabel2
        '
        resources.ApplyResources(Me.ultraLabel2, "ultraLabel2")
        resources.ApplyResources(Appearance33, "Appearance33")
        Me.ultraLabel2.Appearance = Appearance33
        Me.ultraLabel2.Name = "ultraLabel2"
        Me.toolTip1.SetToolTip(Me.ultraLabel2, resources.GetString("ultraLabel2.ToolTip"))
        '
        'ultraComboEditorStyle
        '
        resources.ApplyResources(Me.ultraComboEditorStyle, "ultraComboEditorStyle")
        Me.ultraComboEditorStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.ultraComboEditorStyle.Name = "ultraComboEditorStyle"
        Me.toolTip1.SetToolTip(Me.ultraComboEditorStyle, resources.GetString("ultraComboEditorStyle.ToolTip"))
        '
        'ultraComboEditorMultipleBandSupport
        '
        resources.ApplyResources(Me.ultraComboEditorMultipleBandSupport, "ultraComboEditorMultipleBandSupport")
        Me.ultraComboEditorMultipleBandSupport.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.ultraComboEditorMultipleBandSupport.Name = "ultraComboEditorMultipleBandSupport"
        Me.toolTip1.SetToolTip(Me.ultraComboEditorMultipleBandSupport, resources.GetString("ultraComboEditorMultipleBandSupport.ToolTip"))
        '
        'ultraTabPageControl2
        '
        resources.ApplyResources(Me.ultraTabPageControl2, "ultraTabPageControl2")
        Me.ultraTabPageControl2.Controls.Add(Me.ultraLabel1)
        Me.ultraTabPageControl2.Controls.Add(Me.ultraButtonShowCustomColumnChooserDlg)
        Me.ultraTabPageControl2.Controls.Add(Me.UltraGrid2)
        Me.ultraTabPageControl2.Name = "ultraTabPageControl2"
        Me.toolTip1.SetToolTip(Me.ultraTabPageControl2, resources.GetString("ultraTabPageControl2.ToolTip"))
        '
        'ultraLabel1
        '
        resources.ApplyResources(Me.ultraLabel1, "ultraLabel1")
        Me.ultraLabel1.Name = "ultraLabel1"
        Me.toolTip1.SetToolTip(Me.ultraLabel1, resources.GetString("ultraLabel1.ToolTip"))
        '
        'ultraButtonShowCustomColumnChooserDlg
        '
        resources.ApplyResources(Me.ultraButtonShowCustomColumnChooserDlg, "ultraButtonShowCustomColumnChooserDlg")
        Me.ultraButtonShowCustomColumnChooserDlg.Name = "ultraButtonShowCustomColumnChooserDlg"
        Me.toolTip1.SetToolTip(Me.ultraButtonShowCustomColumnChooserDlg, resources.GetString("ultraButtonShowCustomColumnChooserDlg.ToolTip"))
        '
        'UltraGrid2
        '
        resources.ApplyResources(Me.UltraGrid2, "UltraGrid2")
        Appearance19.BackColor = System.Drawing.SystemColors.Window
        Appearance19.BorderColor = System.Drawing.SystemColors.InactiveCaption
        resources.ApplyResources(Appearance19, "Appearance19")
        Me.UltraGrid2.DisplayLayout.Appearance = Appearance19
        Me.UltraGrid2.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraGrid2.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance20.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance20.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance20.BorderColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Appearance20, "Appearance20")
        Me.UltraGrid2.DisplayLayout.GroupByBox.Appearance = Appearance20
        Appearance21.ForeColor = System.Drawing.SystemColors.GrayText
        resources.ApplyResources(Appearance21, "Appearance21")
        Me.UltraGrid2.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance21
        Me.UltraGrid2.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance22.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance22.BackColor2 = System.Drawing.SystemColors.Control
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance22.ForeColor = System.Drawing.SystemColors.GrayText
        resources.ApplyResources(Appearance22, "Appearance22")
        Me.UltraGrid2.DisplayLayout.GroupByBox.PromptAppearance = Appearance22
        Me.UltraGrid2.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraGrid2.DisplayLayout.MaxRowScrollRegions = 1
        Appearance23.BackColor = System.Drawing.SystemColors.Window
        Appearance23.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Appearance23, "Appearance23")
        Me.UltraGrid2.DisplayLayout.Override.ActiveCellAppearance = Appearance23
        Appearance24.BackColor = System.Drawing.SystemColors.Highlight
        Appearance24.ForeColor = System.Drawing.SystemColors.HighlightText
        resources.ApplyResources(Appearance24, "Appearance24")
        Me.UltraGrid2.DisplayLayout.Override.ActiveRowAppearance = Appearance24
        Me.UltraGrid2.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.UltraGrid2.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance25.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Appearance25, "Appearance25")
        Me.UltraGrid2.DisplayLayout.Override.CardAreaAppearance = Appearance25
        Appearance26.BorderColor = System.Drawing.Color.Silver
        resources.ApplyResources(Appearance26, "Appearance26")
        Appearance26.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.UltraGrid2.DisplayLayout.Override.CellAppearance = Appearance26
        Me.UltraGrid2.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.UltraGrid2.DisplayLayout.Override.CellPadding = 0
        Appearance27.BackColor = System.Drawing.SystemColors.Control
        Appearance27.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance27.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance27.BorderColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Appearance27, "Appearance27")
        Me.UltraGrid2.DisplayLayout.Override.GroupByRowAppearance = Appearance27
        resources.ApplyResources(Appearance28, "Appearance28")
        Me.UltraGrid2.DisplayLayout.Override.HeaderAppearance = Appearance28
        Me.UltraGrid2.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.UltraGrid2.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance29.BackColor = System.Drawing.SystemColors.Window
        Appearance29.BorderColor = System.Drawing.Color.Silver
        resources.ApplyResources(Appearance29, "Appearance29")
        Me.UltraGrid2.DisplayLayout.Override.RowAppearance = Appearance29
        Me.UltraGrid2.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance30.BackColor = System.Drawing.SystemColors.ControlLight
        resources.ApplyResources(Appearance30, "Appearance30")
        Me.UltraGrid2.DisplayLayout.Override.TemplateAddRowAppearance = Appearance30
        Me.UltraGrid2.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.UltraGrid2.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraGrid2.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.UltraGrid2.Name = "UltraGrid2"
        Me.toolTip1.SetToolTip(Me.UltraGrid2, resources.GetString("UltraGrid2.ToolTip"))
        '
        'Panel1
        '
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Controls.Add(Me.btnTitle)
        Me.Panel1.Name = "Panel1"
        Me.toolTip1.SetToolTip(Me.Panel1, resources.GetString("Panel1.ToolTip"))
        '
        'btnTitle
        '
        resources.ApplyResources(Me.btnTitle, "btnTitle")
        Me.btnTitle.Name = "btnTitle"
        Me.toolTip1.SetToolTip(Me.btnTitle, resources.GetString("btnTitle.ToolTip"))
        '
        'ultraTabControl1
        '
        resources.ApplyResources(Me.ultraTabControl1, "ultraTabControl1")
        Me.ultraTabControl1.Controls.Add(Me.ultraTabSharedControlsPage1)
        Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl1)
        Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl2)
        Me.ultraTabControl1.Name = "ultraTabControl1"
        Me.ultraTabControl1.SharedControlsPage = Me.ultraTabSharedControlsPage1
        UltraTab1.TabPage = Me.ultraTabPageControl1
        resources.ApplyResources(UltraTab1, "UltraTab1")
        UltraTab1.ForceApplyResources = ""
        UltraTab2.TabPage = Me.ultraTabPageControl2
        resources.ApplyResources(UltraTab2, "UltraTab2")
        UltraTab2.ForceApplyResources = ""
        Me.ultraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        Me.toolTip1.SetToolTip(Me.ultraTabControl1, resources.GetString("ultraTabControl1.ToolTip"))
        Me.ultraTabControl1.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'ultraTabSharedControlsPage1
        '
        resources.ApplyResources(Me.ultraTabSharedControlsPage1, "ultraTabSharedControlsPage1")
        Me.ultraTabSharedControlsPage1.Name = "ultraTabSharedControlsPage1"
        Me.toolTip1.SetToolTip(Me.ultraTabSharedControlsPage1, resources.GetString("ultraTabSharedControlsPage1.ToolTip"))
        '
        'frmColumnChooser
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.ultraTabControl1)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmColumnChooser"
        Me.toolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.ultraTabPageControl1.ResumeLayout(False)
        CType(Me.ultraGridColumnChooser1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraGroupBoxColumnSettings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBoxColumnSettings.ResumeLayout(False)
        Me.ultraGroupBoxColumnSettings.PerformLayout()
        CType(Me.ultraTextEditorColumnCaption, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraCheckEditorExcludeFromColumnChooser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraComboEditorColumn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraGroupBoxColumnChooserSettings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBoxColumnChooserSettings.ResumeLayout(False)
        Me.ultraGroupBoxColumnChooserSettings.PerformLayout()
        CType(Me.ultraComboEditorStyle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraComboEditorMultipleBandSupport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabPageControl2.ResumeLayout(False)
        CType(Me.UltraGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.ultraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ultraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents ultraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents ultraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ultraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents label1 As System.Windows.Forms.Label
    Friend WithEvents ultraGridColumnChooser1 As Infragistics.Win.UltraWinGrid.UltraGridColumnChooser
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents ultraGroupBoxColumnSettings As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ultraTextEditorColumnCaption As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents ultraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraCheckEditorExcludeFromColumnChooser As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents ultraComboEditorColumn As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ultraLabelSelectColumn As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraGroupBoxColumnChooserSettings As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ultraLabelMultipleBandSupport As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraComboEditorStyle As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ultraComboEditorMultipleBandSupport As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ultraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ultraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraButtonShowCustomColumnChooserDlg As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraGrid2 As Infragistics.Win.UltraWinGrid.UltraGrid

End Class
End Namespace
