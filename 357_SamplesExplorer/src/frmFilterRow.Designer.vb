Namespace SamplesExplorer
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmFilterRow
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ultraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents ultraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents ultraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ultraCheckEditorSingleBand As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents ultraGroupBoxFilterRowOverrideSettings As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ultraTextEditorFilterRowPrompt As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents ultraLabel10 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraComboEditorOverrideFilterEvaluationTrigger As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ultraLabel9 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraComboEditorOverrideFilterOperatorDefaultValue As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ultraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraComboEditorOverrideFilterOperatorDropDownItems As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ultraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraComboEditorOverrideFilterOperatorLocation As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ultraLabelOverrideFilterUIType As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraComboEditorOverrideFilterUIType As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ultraComboEditorOverrideFilterOperandStyle As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ultraGroupBoxFilterRowColumnSettings As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ultraLabel11 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraComboEditorColumnFilterEvaluationTrigger As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ultraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraComboEditorColumnFilterOperatorDefaultValue As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ultraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraComboEditorColumnFilterOperatorDropDownItems As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ultraLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraComboEditorColumnFilterOperatorLocation As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ultraLabel8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraComboEditorColumnFilterOperandStyle As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ultraComboEditorColumn As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ultraLabelSelectColumn As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ultraNumericEditorFilterRowSpacingAfter As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents ultraLabel18 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraNumericEditorFilterRowSpacingBefore As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents ultraLabel17 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraLabel16 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraComboEditorFilterCellBorderStyle As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ultraLabel15 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraComboEditorFilterOperatorBorderStyle As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ultraLabel14 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraComboEditorFilterRowBorderStyle As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ultraButtonFilterCellAppearanceActive As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ultraButtonFilterRowAppearanceActive As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ultraButtonFilterRowSelectorAppearance As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ultraGroupBoxSeparatorGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ultraLabel13 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraComboEditorSpecialRowSeparatorBorderStyle As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ultraNumericEditorSeparatorHeight As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents ultraLabel12 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraButtonSeparatorAppearance As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ultraCheckEditorSeparator As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents ultraButtonFilterRowPromptAppearance As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ultraButtonFilterClearButtonAppearance As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ultraButtonFilterOperatorAppearance As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ultraButtonFilterCellAppearance As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ultraButtonFilterRowAppearance As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnTitle As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFilterRow))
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
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.ultraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.ultraCheckEditorSingleBand = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.ultraGroupBoxFilterRowOverrideSettings = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ultraTextEditorFilterRowPrompt = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.ultraLabel10 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraComboEditorOverrideFilterEvaluationTrigger = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ultraLabel9 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraComboEditorOverrideFilterOperatorDefaultValue = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ultraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraComboEditorOverrideFilterOperatorDropDownItems = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ultraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraComboEditorOverrideFilterOperatorLocation = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ultraLabelOverrideFilterUIType = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraComboEditorOverrideFilterUIType = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ultraComboEditorOverrideFilterOperandStyle = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ultraGroupBoxFilterRowColumnSettings = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ultraLabel11 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraComboEditorColumnFilterEvaluationTrigger = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ultraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraComboEditorColumnFilterOperatorDefaultValue = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ultraLabel6 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraComboEditorColumnFilterOperatorDropDownItems = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ultraLabel7 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraComboEditorColumnFilterOperatorLocation = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ultraLabel8 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraComboEditorColumnFilterOperandStyle = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ultraComboEditorColumn = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ultraLabelSelectColumn = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.ultraNumericEditorFilterRowSpacingAfter = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.ultraLabel18 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraNumericEditorFilterRowSpacingBefore = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.ultraLabel17 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraLabel16 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraComboEditorFilterCellBorderStyle = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ultraLabel15 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraComboEditorFilterOperatorBorderStyle = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ultraLabel14 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraComboEditorFilterRowBorderStyle = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ultraButtonFilterCellAppearanceActive = New Infragistics.Win.Misc.UltraButton()
        Me.ultraButtonFilterRowAppearanceActive = New Infragistics.Win.Misc.UltraButton()
        Me.ultraButtonFilterRowSelectorAppearance = New Infragistics.Win.Misc.UltraButton()
        Me.ultraGroupBoxSeparatorGroupBox = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ultraLabel13 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraComboEditorSpecialRowSeparatorBorderStyle = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ultraNumericEditorSeparatorHeight = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.ultraLabel12 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraButtonSeparatorAppearance = New Infragistics.Win.Misc.UltraButton()
        Me.ultraCheckEditorSeparator = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.ultraButtonFilterRowPromptAppearance = New Infragistics.Win.Misc.UltraButton()
        Me.ultraButtonFilterClearButtonAppearance = New Infragistics.Win.Misc.UltraButton()
        Me.ultraButtonFilterOperatorAppearance = New Infragistics.Win.Misc.UltraButton()
        Me.ultraButtonFilterCellAppearance = New Infragistics.Win.Misc.UltraButton()
        Me.ultraButtonFilterRowAppearance = New Infragistics.Win.Misc.UltraButton()
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ultraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.ultraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.btnTitle = New System.Windows.Forms.Button()
        Me.ultraTabPageControl1.SuspendLayout()
        CType(Me.ultraCheckEditorSingleBand, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraGroupBoxFilterRowOverrideSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBoxFilterRowOverrideSettings.SuspendLayout()
        CType(Me.ultraTextEditorFilterRowPrompt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraComboEditorOverrideFilterEvaluationTrigger, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraComboEditorOverrideFilterOperatorDefaultValue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraComboEditorOverrideFilterOperatorDropDownItems, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraComboEditorOverrideFilterOperatorLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraComboEditorOverrideFilterUIType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraComboEditorOverrideFilterOperandStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraGroupBoxFilterRowColumnSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBoxFilterRowColumnSettings.SuspendLayout()
        CType(Me.ultraComboEditorColumnFilterEvaluationTrigger, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraComboEditorColumnFilterOperatorDefaultValue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraComboEditorColumnFilterOperatorDropDownItems, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraComboEditorColumnFilterOperatorLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraComboEditorColumnFilterOperandStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraComboEditorColumn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabPageControl2.SuspendLayout()
        CType(Me.ultraNumericEditorFilterRowSpacingAfter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraNumericEditorFilterRowSpacingBefore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraComboEditorFilterCellBorderStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraComboEditorFilterOperatorBorderStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraComboEditorFilterRowBorderStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraGroupBoxSeparatorGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBoxSeparatorGroupBox.SuspendLayout()
        CType(Me.ultraComboEditorSpecialRowSeparatorBorderStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraNumericEditorSeparatorHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraCheckEditorSeparator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.ultraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ultraTabPageControl1
        '
        Me.ultraTabPageControl1.Controls.Add(Me.ultraCheckEditorSingleBand)
        Me.ultraTabPageControl1.Controls.Add(Me.ultraGroupBoxFilterRowOverrideSettings)
        Me.ultraTabPageControl1.Controls.Add(Me.ultraGroupBoxFilterRowColumnSettings)
        resources.ApplyResources(Me.ultraTabPageControl1, "ultraTabPageControl1")
        Me.ultraTabPageControl1.Name = "ultraTabPageControl1"
        '
        'ultraCheckEditorSingleBand
        '
        resources.ApplyResources(Me.ultraCheckEditorSingleBand, "ultraCheckEditorSingleBand")
        Me.ultraCheckEditorSingleBand.Name = "ultraCheckEditorSingleBand"
        '
        'ultraGroupBoxFilterRowOverrideSettings
        '
        Me.ultraGroupBoxFilterRowOverrideSettings.Controls.Add(Me.ultraTextEditorFilterRowPrompt)
        Me.ultraGroupBoxFilterRowOverrideSettings.Controls.Add(Me.ultraLabel10)
        Me.ultraGroupBoxFilterRowOverrideSettings.Controls.Add(Me.ultraComboEditorOverrideFilterEvaluationTrigger)
        Me.ultraGroupBoxFilterRowOverrideSettings.Controls.Add(Me.ultraLabel9)
        Me.ultraGroupBoxFilterRowOverrideSettings.Controls.Add(Me.ultraLabel4)
        Me.ultraGroupBoxFilterRowOverrideSettings.Controls.Add(Me.ultraComboEditorOverrideFilterOperatorDefaultValue)
        Me.ultraGroupBoxFilterRowOverrideSettings.Controls.Add(Me.ultraLabel3)
        Me.ultraGroupBoxFilterRowOverrideSettings.Controls.Add(Me.ultraComboEditorOverrideFilterOperatorDropDownItems)
        Me.ultraGroupBoxFilterRowOverrideSettings.Controls.Add(Me.ultraLabel1)
        Me.ultraGroupBoxFilterRowOverrideSettings.Controls.Add(Me.ultraComboEditorOverrideFilterOperatorLocation)
        Me.ultraGroupBoxFilterRowOverrideSettings.Controls.Add(Me.ultraLabelOverrideFilterUIType)
        Me.ultraGroupBoxFilterRowOverrideSettings.Controls.Add(Me.ultraLabel2)
        Me.ultraGroupBoxFilterRowOverrideSettings.Controls.Add(Me.ultraComboEditorOverrideFilterUIType)
        Me.ultraGroupBoxFilterRowOverrideSettings.Controls.Add(Me.ultraComboEditorOverrideFilterOperandStyle)
        resources.ApplyResources(Me.ultraGroupBoxFilterRowOverrideSettings, "ultraGroupBoxFilterRowOverrideSettings")
        Me.ultraGroupBoxFilterRowOverrideSettings.Name = "ultraGroupBoxFilterRowOverrideSettings"
        Me.ultraGroupBoxFilterRowOverrideSettings.UseMnemonic = False
        '
        'ultraTextEditorFilterRowPrompt
        '
        resources.ApplyResources(Me.ultraTextEditorFilterRowPrompt, "ultraTextEditorFilterRowPrompt")
        Me.ultraTextEditorFilterRowPrompt.Name = "ultraTextEditorFilterRowPrompt"
        Me.toolTip1.SetToolTip(Me.ultraTextEditorFilterRowPrompt, resources.GetString("ultraTextEditorFilterRowPrompt.ToolTip"))
        '
        'ultraLabel10
        '
        resources.ApplyResources(Me.ultraLabel10, "ultraLabel10")
        Me.ultraLabel10.Name = "ultraLabel10"
        Me.toolTip1.SetToolTip(Me.ultraLabel10, resources.GetString("ultraLabel10.ToolTip"))
        '
        'ultraComboEditorOverrideFilterEvaluationTrigger
        '
        Me.ultraComboEditorOverrideFilterEvaluationTrigger.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        resources.ApplyResources(Me.ultraComboEditorOverrideFilterEvaluationTrigger, "ultraComboEditorOverrideFilterEvaluationTrigger")
        Me.ultraComboEditorOverrideFilterEvaluationTrigger.Name = "ultraComboEditorOverrideFilterEvaluationTrigger"
        Me.toolTip1.SetToolTip(Me.ultraComboEditorOverrideFilterEvaluationTrigger, resources.GetString("ultraComboEditorOverrideFilterEvaluationTrigger.ToolTip"))
        '
        'ultraLabel9
        '
        resources.ApplyResources(Me.ultraLabel9, "ultraLabel9")
        Me.ultraLabel9.Name = "ultraLabel9"
        Me.toolTip1.SetToolTip(Me.ultraLabel9, resources.GetString("ultraLabel9.ToolTip"))
        '
        'ultraLabel4
        '
        resources.ApplyResources(Me.ultraLabel4, "ultraLabel4")
        Me.ultraLabel4.Name = "ultraLabel4"
        Me.toolTip1.SetToolTip(Me.ultraLabel4, resources.GetString("ultraLabel4.ToolTip"))
        '
        'ultraComboEditorOverrideFilterOperatorDefaultValue
        '
        Me.ultraComboEditorOverrideFilterOperatorDefaultValue.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        resources.ApplyResources(Me.ultraComboEditorOverrideFilterOperatorDefaultValue, "ultraComboEditorOverrideFilterOperatorDefaultValue")
        Me.ultraComboEditorOverrideFilterOperatorDefaultValue.Name = "ultraComboEditorOverrideFilterOperatorDefaultValue"
        Me.toolTip1.SetToolTip(Me.ultraComboEditorOverrideFilterOperatorDefaultValue, resources.GetString("ultraComboEditorOverrideFilterOperatorDefaultValue.ToolTip"))
        '
        'ultraLabel3
        '
        resources.ApplyResources(Me.ultraLabel3, "ultraLabel3")
        Me.ultraLabel3.Name = "ultraLabel3"
        Me.toolTip1.SetToolTip(Me.ultraLabel3, resources.GetString("ultraLabel3.ToolTip"))
        '
        'ultraComboEditorOverrideFilterOperatorDropDownItems
        '
        Me.ultraComboEditorOverrideFilterOperatorDropDownItems.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        resources.ApplyResources(Me.ultraComboEditorOverrideFilterOperatorDropDownItems, "ultraComboEditorOverrideFilterOperatorDropDownItems")
        Me.ultraComboEditorOverrideFilterOperatorDropDownItems.Name = "ultraComboEditorOverrideFilterOperatorDropDownItems"
        Me.toolTip1.SetToolTip(Me.ultraComboEditorOverrideFilterOperatorDropDownItems, resources.GetString("ultraComboEditorOverrideFilterOperatorDropDownItems.ToolTip"))
        '
        'ultraLabel1
        '
        resources.ApplyResources(Me.ultraLabel1, "ultraLabel1")
        Me.ultraLabel1.Name = "ultraLabel1"
        Me.toolTip1.SetToolTip(Me.ultraLabel1, resources.GetString("ultraLabel1.ToolTip"))
        '
        'ultraComboEditorOverrideFilterOperatorLocation
        '
        Me.ultraComboEditorOverrideFilterOperatorLocation.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        resources.ApplyResources(Me.ultraComboEditorOverrideFilterOperatorLocation, "ultraComboEditorOverrideFilterOperatorLocation")
        Me.ultraComboEditorOverrideFilterOperatorLocation.Name = "ultraComboEditorOverrideFilterOperatorLocation"
        Me.toolTip1.SetToolTip(Me.ultraComboEditorOverrideFilterOperatorLocation, resources.GetString("ultraComboEditorOverrideFilterOperatorLocation.ToolTip"))
        '
        'ultraLabelOverrideFilterUIType
        '
        resources.ApplyResources(Me.ultraLabelOverrideFilterUIType, "ultraLabelOverrideFilterUIType")
        Me.ultraLabelOverrideFilterUIType.Name = "ultraLabelOverrideFilterUIType"
        Me.toolTip1.SetToolTip(Me.ultraLabelOverrideFilterUIType, resources.GetString("ultraLabelOverrideFilterUIType.ToolTip"))
        '
        'ultraLabel2
        '
        resources.ApplyResources(Me.ultraLabel2, "ultraLabel2")
        Me.ultraLabel2.Name = "ultraLabel2"
        Me.toolTip1.SetToolTip(Me.ultraLabel2, resources.GetString("ultraLabel2.ToolTip"))
        '
        'ultraComboEditorOverrideFilterUIType
        '
        Me.ultraComboEditorOverrideFilterUIType.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        resources.ApplyResources(Me.ultraComboEditorOverrideFilterUIType, "ultraComboEditorOverrideFilterUIType")
        Me.ultraComboEditorOverrideFilterUIType.Name = "ultraComboEditorOverrideFilterUIType"
        Me.toolTip1.SetToolTip(Me.ultraComboEditorOverrideFilterUIType, resources.GetString("ultraComboEditorOverrideFilterUIType.ToolTip"))
        '
        'ultraComboEditorOverrideFilterOperandStyle
        '
        Me.ultraComboEditorOverrideFilterOperandStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        resources.ApplyResources(Me.ultraComboEditorOverrideFilterOperandStyle, "ultraComboEditorOverrideFilterOperandStyle")
        Me.ultraComboEditorOverrideFilterOperandStyle.Name = "ultraComboEditorOverrideFilterOperandStyle"
        Me.toolTip1.SetToolTip(Me.ultraComboEditorOverrideFilterOperandStyle, resources.GetString("ultraComboEditorOverrideFilterOperandStyle.ToolTip"))
        '
        'ultraGroupBoxFilterRowColumnSettings
        '
        Me.ultraGroupBoxFilterRowColumnSettings.Controls.Add(Me.ultraLabel11)
        Me.ultraGroupBoxFilterRowColumnSettings.Controls.Add(Me.ultraComboEditorColumnFilterEvaluationTrigger)
        Me.ultraGroupBoxFilterRowColumnSettings.Controls.Add(Me.ultraLabel5)
        Me.ultraGroupBoxFilterRowColumnSettings.Controls.Add(Me.ultraComboEditorColumnFilterOperatorDefaultValue)
        Me.ultraGroupBoxFilterRowColumnSettings.Controls.Add(Me.ultraLabel6)
        Me.ultraGroupBoxFilterRowColumnSettings.Controls.Add(Me.ultraComboEditorColumnFilterOperatorDropDownItems)
        Me.ultraGroupBoxFilterRowColumnSettings.Controls.Add(Me.ultraLabel7)
        Me.ultraGroupBoxFilterRowColumnSettings.Controls.Add(Me.ultraComboEditorColumnFilterOperatorLocation)
        Me.ultraGroupBoxFilterRowColumnSettings.Controls.Add(Me.ultraLabel8)
        Me.ultraGroupBoxFilterRowColumnSettings.Controls.Add(Me.ultraComboEditorColumnFilterOperandStyle)
        Me.ultraGroupBoxFilterRowColumnSettings.Controls.Add(Me.ultraComboEditorColumn)
        Me.ultraGroupBoxFilterRowColumnSettings.Controls.Add(Me.ultraLabelSelectColumn)
        resources.ApplyResources(Me.ultraGroupBoxFilterRowColumnSettings, "ultraGroupBoxFilterRowColumnSettings")
        Me.ultraGroupBoxFilterRowColumnSettings.Name = "ultraGroupBoxFilterRowColumnSettings"
        '
        'ultraLabel11
        '
        resources.ApplyResources(Me.ultraLabel11, "ultraLabel11")
        Me.ultraLabel11.Name = "ultraLabel11"
        Me.toolTip1.SetToolTip(Me.ultraLabel11, resources.GetString("ultraLabel11.ToolTip"))
        '
        'ultraComboEditorColumnFilterEvaluationTrigger
        '
        Me.ultraComboEditorColumnFilterEvaluationTrigger.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        resources.ApplyResources(Me.ultraComboEditorColumnFilterEvaluationTrigger, "ultraComboEditorColumnFilterEvaluationTrigger")
        Me.ultraComboEditorColumnFilterEvaluationTrigger.Name = "ultraComboEditorColumnFilterEvaluationTrigger"
        Me.toolTip1.SetToolTip(Me.ultraComboEditorColumnFilterEvaluationTrigger, resources.GetString("ultraComboEditorColumnFilterEvaluationTrigger.ToolTip"))
        '
        'ultraLabel5
        '
        resources.ApplyResources(Me.ultraLabel5, "ultraLabel5")
        Me.ultraLabel5.Name = "ultraLabel5"
        Me.toolTip1.SetToolTip(Me.ultraLabel5, resources.GetString("ultraLabel5.ToolTip"))
        '
        'ultraComboEditorColumnFilterOperatorDefaultValue
        '
        Me.ultraComboEditorColumnFilterOperatorDefaultValue.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        resources.ApplyResources(Me.ultraComboEditorColumnFilterOperatorDefaultValue, "ultraComboEditorColumnFilterOperatorDefaultValue")
        Me.ultraComboEditorColumnFilterOperatorDefaultValue.Name = "ultraComboEditorColumnFilterOperatorDefaultValue"
        Me.toolTip1.SetToolTip(Me.ultraComboEditorColumnFilterOperatorDefaultValue, resources.GetString("ultraComboEditorColumnFilterOperatorDefaultValue.ToolTip"))
        '
        'ultraLabel6
        '
        resources.ApplyResources(Me.ultraLabel6, "ultraLabel6")
        Me.ultraLabel6.Name = "ultraLabel6"
        Me.toolTip1.SetToolTip(Me.ultraLabel6, resources.GetString("ultraLabel6.ToolTip"))
        '
        'ultraComboEditorColumnFilterOperatorDropDownItems
        '
        Me.ultraComboEditorColumnFilterOperatorDropDownItems.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        resources.ApplyResources(Me.ultraComboEditorColumnFilterOperatorDropDownItems, "ultraComboEditorColumnFilterOperatorDropDownItems")
        Me.ultraComboEditorColumnFilterOperatorDropDownItems.Name = "ultraComboEditorColumnFilterOperatorDropDownItems"
        Me.toolTip1.SetToolTip(Me.ultraComboEditorColumnFilterOperatorDropDownItems, resources.GetString("ultraComboEditorColumnFilterOperatorDropDownItems.ToolTip"))
        '
        'ultraLabel7
        '
        resources.ApplyResources(Me.ultraLabel7, "ultraLabel7")
        Me.ultraLabel7.Name = "ultraLabel7"
        Me.toolTip1.SetToolTip(Me.ultraLabel7, resources.GetString("ultraLabel7.ToolTip"))
        '
        'ultraComboEditorColumnFilterOperatorLocation
        '
        Me.ultraComboEditorColumnFilterOperatorLocation.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        resources.ApplyResources(Me.ultraComboEditorColumnFilterOperatorLocation, "ultraComboEditorColumnFilterOperatorLocation")
        Me.ultraComboEditorColumnFilterOperatorLocation.Name = "ultraComboEditorColumnFilterOperatorLocation"
        Me.toolTip1.SetToolTip(Me.ultraComboEditorColumnFilterOperatorLocation, resources.GetString("ultraComboEditorColumnFilterOperatorLocation.ToolTip"))
        '
        'ultraLabel8
        '
        resources.ApplyResources(Me.ultraLabel8, "ultraLabel8")
        Me.ultraLabel8.Name = "ultraLabel8"
        Me.toolTip1.SetToolTip(Me.ultraLabel8, resources.GetString("ultraLabel8.ToolTip"))
        '
        'ultraComboEditorColumnFilterOperandStyle
        '
        Me.ultraComboEditorColumnFilterOperandStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        resources.ApplyResources(Me.ultraComboEditorColumnFilterOperandStyle, "ultraComboEditorColumnFilterOperandStyle")
        Me.ultraComboEditorColumnFilterOperandStyle.Name = "ultraComboEditorColumnFilterOperandStyle"
        Me.toolTip1.SetToolTip(Me.ultraComboEditorColumnFilterOperandStyle, resources.GetString("ultraComboEditorColumnFilterOperandStyle.ToolTip"))
        '
        'ultraComboEditorColumn
        '
        Me.ultraComboEditorColumn.DropDownListAlignment = Infragistics.Win.DropDownListAlignment.Left
        Me.ultraComboEditorColumn.DropDownListWidth = -1
        Me.ultraComboEditorColumn.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        resources.ApplyResources(Me.ultraComboEditorColumn, "ultraComboEditorColumn")
        Me.ultraComboEditorColumn.Name = "ultraComboEditorColumn"
        '
        'ultraLabelSelectColumn
        '
        Appearance1.FontData.BoldAsString = resources.GetString("resource.BoldAsString")
        Me.ultraLabelSelectColumn.Appearance = Appearance1
        resources.ApplyResources(Me.ultraLabelSelectColumn, "ultraLabelSelectColumn")
        Me.ultraLabelSelectColumn.Name = "ultraLabelSelectColumn"
        '
        'ultraTabPageControl2
        '
        Me.ultraTabPageControl2.Controls.Add(Me.ultraNumericEditorFilterRowSpacingAfter)
        Me.ultraTabPageControl2.Controls.Add(Me.ultraLabel18)
        Me.ultraTabPageControl2.Controls.Add(Me.ultraNumericEditorFilterRowSpacingBefore)
        Me.ultraTabPageControl2.Controls.Add(Me.ultraLabel17)
        Me.ultraTabPageControl2.Controls.Add(Me.ultraLabel16)
        Me.ultraTabPageControl2.Controls.Add(Me.ultraComboEditorFilterCellBorderStyle)
        Me.ultraTabPageControl2.Controls.Add(Me.ultraLabel15)
        Me.ultraTabPageControl2.Controls.Add(Me.ultraComboEditorFilterOperatorBorderStyle)
        Me.ultraTabPageControl2.Controls.Add(Me.ultraLabel14)
        Me.ultraTabPageControl2.Controls.Add(Me.ultraComboEditorFilterRowBorderStyle)
        Me.ultraTabPageControl2.Controls.Add(Me.ultraButtonFilterCellAppearanceActive)
        Me.ultraTabPageControl2.Controls.Add(Me.ultraButtonFilterRowAppearanceActive)
        Me.ultraTabPageControl2.Controls.Add(Me.ultraButtonFilterRowSelectorAppearance)
        Me.ultraTabPageControl2.Controls.Add(Me.ultraGroupBoxSeparatorGroupBox)
        Me.ultraTabPageControl2.Controls.Add(Me.ultraButtonFilterRowPromptAppearance)
        Me.ultraTabPageControl2.Controls.Add(Me.ultraButtonFilterClearButtonAppearance)
        Me.ultraTabPageControl2.Controls.Add(Me.ultraButtonFilterOperatorAppearance)
        Me.ultraTabPageControl2.Controls.Add(Me.ultraButtonFilterCellAppearance)
        Me.ultraTabPageControl2.Controls.Add(Me.ultraButtonFilterRowAppearance)
        resources.ApplyResources(Me.ultraTabPageControl2, "ultraTabPageControl2")
        Me.ultraTabPageControl2.Name = "ultraTabPageControl2"
        '
        'ultraNumericEditorFilterRowSpacingAfter
        '
        resources.ApplyResources(Me.ultraNumericEditorFilterRowSpacingAfter, "ultraNumericEditorFilterRowSpacingAfter")
        Me.ultraNumericEditorFilterRowSpacingAfter.MaskInput = "{double:-2.0:c}"
        Me.ultraNumericEditorFilterRowSpacingAfter.MaxValue = 500
        Me.ultraNumericEditorFilterRowSpacingAfter.MinValue = -1
        Me.ultraNumericEditorFilterRowSpacingAfter.Name = "ultraNumericEditorFilterRowSpacingAfter"
        Me.ultraNumericEditorFilterRowSpacingAfter.PromptChar = " "c
        Me.ultraNumericEditorFilterRowSpacingAfter.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.ultraNumericEditorFilterRowSpacingAfter.Value = -1
        '
        'ultraLabel18
        '
        resources.ApplyResources(Appearance2, "Appearance2")
        Me.ultraLabel18.Appearance = Appearance2
        resources.ApplyResources(Me.ultraLabel18, "ultraLabel18")
        Me.ultraLabel18.Name = "ultraLabel18"
        '
        'ultraNumericEditorFilterRowSpacingBefore
        '
        resources.ApplyResources(Me.ultraNumericEditorFilterRowSpacingBefore, "ultraNumericEditorFilterRowSpacingBefore")
        Me.ultraNumericEditorFilterRowSpacingBefore.MaskInput = "{double:-2.0:c}"
        Me.ultraNumericEditorFilterRowSpacingBefore.MaxValue = 500
        Me.ultraNumericEditorFilterRowSpacingBefore.MinValue = -1
        Me.ultraNumericEditorFilterRowSpacingBefore.Name = "ultraNumericEditorFilterRowSpacingBefore"
        Me.ultraNumericEditorFilterRowSpacingBefore.PromptChar = " "c
        Me.ultraNumericEditorFilterRowSpacingBefore.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.ultraNumericEditorFilterRowSpacingBefore.Value = -1
        '
        'ultraLabel17
        '
        resources.ApplyResources(Me.ultraLabel17, "ultraLabel17")
        Me.ultraLabel17.Name = "ultraLabel17"
        '
        'ultraLabel16
        '
        resources.ApplyResources(Me.ultraLabel16, "ultraLabel16")
        Me.ultraLabel16.Name = "ultraLabel16"
        Me.toolTip1.SetToolTip(Me.ultraLabel16, resources.GetString("ultraLabel16.ToolTip"))
        '
        'ultraComboEditorFilterCellBorderStyle
        '
        Me.ultraComboEditorFilterCellBorderStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        resources.ApplyResources(Me.ultraComboEditorFilterCellBorderStyle, "ultraComboEditorFilterCellBorderStyle")
        Me.ultraComboEditorFilterCellBorderStyle.Name = "ultraComboEditorFilterCellBorderStyle"
        Me.toolTip1.SetToolTip(Me.ultraComboEditorFilterCellBorderStyle, resources.GetString("ultraComboEditorFilterCellBorderStyle.ToolTip"))
        '
        'ultraLabel15
        '
        resources.ApplyResources(Me.ultraLabel15, "ultraLabel15")
        Me.ultraLabel15.Name = "ultraLabel15"
        Me.toolTip1.SetToolTip(Me.ultraLabel15, resources.GetString("ultraLabel15.ToolTip"))
        '
        'ultraComboEditorFilterOperatorBorderStyle
        '
        Me.ultraComboEditorFilterOperatorBorderStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        resources.ApplyResources(Me.ultraComboEditorFilterOperatorBorderStyle, "ultraComboEditorFilterOperatorBorderStyle")
        Me.ultraComboEditorFilterOperatorBorderStyle.Name = "ultraComboEditorFilterOperatorBorderStyle"
        Me.toolTip1.SetToolTip(Me.ultraComboEditorFilterOperatorBorderStyle, resources.GetString("ultraComboEditorFilterOperatorBorderStyle.ToolTip"))
        '
        'ultraLabel14
        '
        resources.ApplyResources(Me.ultraLabel14, "ultraLabel14")
        Me.ultraLabel14.Name = "ultraLabel14"
        Me.toolTip1.SetToolTip(Me.ultraLabel14, resources.GetString("ultraLabel14.ToolTip"))
        '
        'ultraComboEditorFilterRowBorderStyle
        '
        Me.ultraComboEditorFilterRowBorderStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        resources.ApplyResources(Me.ultraComboEditorFilterRowBorderStyle, "ultraComboEditorFilterRowBorderStyle")
        Me.ultraComboEditorFilterRowBorderStyle.Name = "ultraComboEditorFilterRowBorderStyle"
        Me.toolTip1.SetToolTip(Me.ultraComboEditorFilterRowBorderStyle, resources.GetString("ultraComboEditorFilterRowBorderStyle.ToolTip"))
        '
        'ultraButtonFilterCellAppearanceActive
        '
        resources.ApplyResources(Me.ultraButtonFilterCellAppearanceActive, "ultraButtonFilterCellAppearanceActive")
        Me.ultraButtonFilterCellAppearanceActive.Name = "ultraButtonFilterCellAppearanceActive"
        Me.toolTip1.SetToolTip(Me.ultraButtonFilterCellAppearanceActive, resources.GetString("ultraButtonFilterCellAppearanceActive.ToolTip"))
        '
        'ultraButtonFilterRowAppearanceActive
        '
        resources.ApplyResources(Me.ultraButtonFilterRowAppearanceActive, "ultraButtonFilterRowAppearanceActive")
        Me.ultraButtonFilterRowAppearanceActive.Name = "ultraButtonFilterRowAppearanceActive"
        Me.toolTip1.SetToolTip(Me.ultraButtonFilterRowAppearanceActive, resources.GetString("ultraButtonFilterRowAppearanceActive.ToolTip"))
        '
        'ultraButtonFilterRowSelectorAppearance
        '
        resources.ApplyResources(Me.ultraButtonFilterRowSelectorAppearance, "ultraButtonFilterRowSelectorAppearance")
        Me.ultraButtonFilterRowSelectorAppearance.Name = "ultraButtonFilterRowSelectorAppearance"
        Me.toolTip1.SetToolTip(Me.ultraButtonFilterRowSelectorAppearance, resources.GetString("ultraButtonFilterRowSelectorAppearance.ToolTip"))
        '
        'ultraGroupBoxSeparatorGroupBox
        '
        Me.ultraGroupBoxSeparatorGroupBox.Controls.Add(Me.ultraLabel13)
        Me.ultraGroupBoxSeparatorGroupBox.Controls.Add(Me.ultraComboEditorSpecialRowSeparatorBorderStyle)
        Me.ultraGroupBoxSeparatorGroupBox.Controls.Add(Me.ultraNumericEditorSeparatorHeight)
        Me.ultraGroupBoxSeparatorGroupBox.Controls.Add(Me.ultraLabel12)
        Me.ultraGroupBoxSeparatorGroupBox.Controls.Add(Me.ultraButtonSeparatorAppearance)
        Me.ultraGroupBoxSeparatorGroupBox.Controls.Add(Me.ultraCheckEditorSeparator)
        resources.ApplyResources(Me.ultraGroupBoxSeparatorGroupBox, "ultraGroupBoxSeparatorGroupBox")
        Me.ultraGroupBoxSeparatorGroupBox.Name = "ultraGroupBoxSeparatorGroupBox"
        Me.toolTip1.SetToolTip(Me.ultraGroupBoxSeparatorGroupBox, resources.GetString("ultraGroupBoxSeparatorGroupBox.ToolTip"))
        '
        'ultraLabel13
        '
        resources.ApplyResources(Me.ultraLabel13, "ultraLabel13")
        Me.ultraLabel13.Name = "ultraLabel13"
        '
        'ultraComboEditorSpecialRowSeparatorBorderStyle
        '
        Me.ultraComboEditorSpecialRowSeparatorBorderStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        resources.ApplyResources(Me.ultraComboEditorSpecialRowSeparatorBorderStyle, "ultraComboEditorSpecialRowSeparatorBorderStyle")
        Me.ultraComboEditorSpecialRowSeparatorBorderStyle.Name = "ultraComboEditorSpecialRowSeparatorBorderStyle"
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
        '
        'ultraLabel12
        '
        resources.ApplyResources(Me.ultraLabel12, "ultraLabel12")
        Me.ultraLabel12.Name = "ultraLabel12"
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
        '
        'ultraButtonFilterRowPromptAppearance
        '
        resources.ApplyResources(Me.ultraButtonFilterRowPromptAppearance, "ultraButtonFilterRowPromptAppearance")
        Me.ultraButtonFilterRowPromptAppearance.Name = "ultraButtonFilterRowPromptAppearance"
        Me.toolTip1.SetToolTip(Me.ultraButtonFilterRowPromptAppearance, resources.GetString("ultraButtonFilterRowPromptAppearance.ToolTip"))
        '
        'ultraButtonFilterClearButtonAppearance
        '
        resources.ApplyResources(Me.ultraButtonFilterClearButtonAppearance, "ultraButtonFilterClearButtonAppearance")
        Me.ultraButtonFilterClearButtonAppearance.Name = "ultraButtonFilterClearButtonAppearance"
        Me.toolTip1.SetToolTip(Me.ultraButtonFilterClearButtonAppearance, resources.GetString("ultraButtonFilterClearButtonAppearance.ToolTip"))
        '
        'ultraButtonFilterOperatorAppearance
        '
        resources.ApplyResources(Me.ultraButtonFilterOperatorAppearance, "ultraButtonFilterOperatorAppearance")
        Me.ultraButtonFilterOperatorAppearance.Name = "ultraButtonFilterOperatorAppearance"
        Me.toolTip1.SetToolTip(Me.ultraButtonFilterOperatorAppearance, resources.GetString("ultraButtonFilterOperatorAppearance.ToolTip"))
        '
        'ultraButtonFilterCellAppearance
        '
        resources.ApplyResources(Me.ultraButtonFilterCellAppearance, "ultraButtonFilterCellAppearance")
        Me.ultraButtonFilterCellAppearance.Name = "ultraButtonFilterCellAppearance"
        Me.toolTip1.SetToolTip(Me.ultraButtonFilterCellAppearance, resources.GetString("ultraButtonFilterCellAppearance.ToolTip"))
        '
        'ultraButtonFilterRowAppearance
        '
        resources.ApplyResources(Me.ultraButtonFilterRowAppearance, "ultraButtonFilterRowAppearance")
        Me.ultraButtonFilterRowAppearance.Name = "ultraButtonFilterRowAppearance"
        Me.toolTip1.SetToolTip(Me.ultraButtonFilterRowAppearance, resources.GetString("ultraButtonFilterRowAppearance.ToolTip"))
        '
        'UltraGrid1
        '
        Appearance3.BackColor = System.Drawing.Color.FromArgb(250, 255, 245)
        Appearance3.BackGradientAlignment = Infragistics.Win.GradientAlignment.Form
        Me.UltraGrid1.DisplayLayout.Appearance = Appearance3
        Appearance4.BackColor = System.Drawing.Color.White
        Appearance4.BackColor2 = System.Drawing.Color.FromArgb(233, 242, 199)
        Appearance4.BackGradientAlignment = Infragistics.Win.GradientAlignment.Form
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance4.BorderColor = System.Drawing.Color.Green
        Me.UltraGrid1.DisplayLayout.GroupByBox.Appearance = Appearance4
        Me.UltraGrid1.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance5.BackColor = System.Drawing.Color.White
        Me.UltraGrid1.DisplayLayout.GroupByBox.PromptAppearance = Appearance5
        Me.UltraGrid1.DisplayLayout.InterBandSpacing = 10
        Me.UltraGrid1.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraGrid1.DisplayLayout.MaxRowScrollRegions = 1
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid1.DisplayLayout.Override.CardAreaAppearance = Appearance6
        Me.UltraGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Appearance7.BackColor = System.Drawing.Color.FromArgb(233, 242, 199)
        Appearance7.BackColor2 = System.Drawing.Color.FromArgb(170, 184, 131)
        Appearance7.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Appearance7, "Appearance7")
        Appearance7.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraGrid1.DisplayLayout.Override.HeaderAppearance = Appearance7
        Me.UltraGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance8.BorderColor = System.Drawing.Color.FromArgb(170, 184, 131)
        Me.UltraGrid1.DisplayLayout.Override.RowAppearance = Appearance8
        Appearance9.BackColor = System.Drawing.Color.FromArgb(233, 242, 199)
        Appearance9.BackColor2 = System.Drawing.Color.FromArgb(170, 184, 131)
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraGrid1.DisplayLayout.Override.RowSelectorAppearance = Appearance9
        Appearance10.BackColor = System.Drawing.Color.FromArgb(170, 184, 131)
        Appearance10.BackColor2 = System.Drawing.Color.FromArgb(233, 242, 199)
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance10.ForeColor = System.Drawing.Color.Black
        Me.UltraGrid1.DisplayLayout.Override.SelectedRowAppearance = Appearance10
        Me.UltraGrid1.DisplayLayout.RowConnectorColor = System.Drawing.Color.FromArgb(170, 184, 131)
        Me.UltraGrid1.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.UltraGrid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraGrid1.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        resources.ApplyResources(Me.UltraGrid1, "UltraGrid1")
        Me.UltraGrid1.Name = "UltraGrid1"
        '
        'toolTip1
        '
        Me.toolTip1.AutomaticDelay = 0
        Me.toolTip1.AutoPopDelay = 50000
        Me.toolTip1.InitialDelay = 500
        Me.toolTip1.ReshowDelay = 100
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ultraTabControl1)
        Me.Panel1.Controls.Add(Me.btnTitle)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'ultraTabControl1
        '
        Me.ultraTabControl1.BackColorInternal = System.Drawing.SystemColors.Control
        Me.ultraTabControl1.Controls.Add(Me.ultraTabSharedControlsPage1)
        Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl1)
        Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl2)
        resources.ApplyResources(Me.ultraTabControl1, "ultraTabControl1")
        Me.ultraTabControl1.Name = "ultraTabControl1"
        Me.ultraTabControl1.SharedControlsPage = Me.ultraTabSharedControlsPage1
        UltraTab1.TabPage = Me.ultraTabPageControl1
        resources.ApplyResources(UltraTab1, "UltraTab1")
        UltraTab1.ForceApplyResources = ""
        UltraTab2.TabPage = Me.ultraTabPageControl2
        resources.ApplyResources(UltraTab2, "UltraTab2")
        UltraTab2.ForceApplyResources = ""
        Me.ultraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        Me.ultraTabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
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
        'frmFilterRow
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.UltraGrid1)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmFilterRow"
        Me.ultraTabPageControl1.ResumeLayout(False)
        CType(Me.ultraCheckEditorSingleBand, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraGroupBoxFilterRowOverrideSettings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBoxFilterRowOverrideSettings.ResumeLayout(False)
        Me.ultraGroupBoxFilterRowOverrideSettings.PerformLayout()
        CType(Me.ultraTextEditorFilterRowPrompt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraComboEditorOverrideFilterEvaluationTrigger, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraComboEditorOverrideFilterOperatorDefaultValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraComboEditorOverrideFilterOperatorDropDownItems, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraComboEditorOverrideFilterOperatorLocation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraComboEditorOverrideFilterUIType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraComboEditorOverrideFilterOperandStyle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraGroupBoxFilterRowColumnSettings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBoxFilterRowColumnSettings.ResumeLayout(False)
        Me.ultraGroupBoxFilterRowColumnSettings.PerformLayout()
        CType(Me.ultraComboEditorColumnFilterEvaluationTrigger, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraComboEditorColumnFilterOperatorDefaultValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraComboEditorColumnFilterOperatorDropDownItems, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraComboEditorColumnFilterOperatorLocation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraComboEditorColumnFilterOperandStyle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraComboEditorColumn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabPageControl2.ResumeLayout(False)
        Me.ultraTabPageControl2.PerformLayout()
        CType(Me.ultraNumericEditorFilterRowSpacingAfter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraNumericEditorFilterRowSpacingBefore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraComboEditorFilterCellBorderStyle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraComboEditorFilterOperatorBorderStyle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraComboEditorFilterRowBorderStyle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraGroupBoxSeparatorGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBoxSeparatorGroupBox.ResumeLayout(False)
        Me.ultraGroupBoxSeparatorGroupBox.PerformLayout()
        CType(Me.ultraComboEditorSpecialRowSeparatorBorderStyle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraNumericEditorSeparatorHeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraCheckEditorSeparator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.ultraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
