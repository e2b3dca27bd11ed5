Namespace SamplesExplorer
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddRow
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

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ultraGroupBoxOtherSettings As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ultraCheckEditorSingleBand As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents ultraButtonCollapseAll As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ultraButtonExpandAll As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ultraCheckEditorCardView As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents ultraCheckEditorAddNewBox As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents ultraGroupBoxAddRowSettings As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ultraGroupBoxAddRowPrompt As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ultraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraComboEditorSpecialRowPromptField As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ultraButtonAddRowPromptAppearance As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ultraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraTextEditorAddRowPrompt As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents ultraNumericEditorAddRowSpacingAfter As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents ultraNumericEditorAddRowSpacingBefore As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents ultraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraButtonTemplateAddRowAppearance As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ultraButtonAddRowAppearance As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ultraGroupBoxAllowAddNew As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ultraComboEditorAllowAddNew As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ultraLabelDescription As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents btnTitle As System.Windows.Forms.Button
    Friend WithEvents ultraGroupBoxSeparatorGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ultraLabel13 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraComboEditorSpecialRowSeparatorBorderStyle As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ultraNumericEditorSeparatorHeight As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents ultraCheckEditorSeparator As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents ultraLabel12 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraButtonSeparatorAppearance As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents toolTip1 As System.Windows.Forms.ToolTip
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddRow))
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ultraGroupBoxOtherSettings = New Infragistics.Win.Misc.UltraGroupBox
        Me.ultraCheckEditorSingleBand = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.ultraButtonCollapseAll = New Infragistics.Win.Misc.UltraButton
        Me.ultraButtonExpandAll = New Infragistics.Win.Misc.UltraButton
        Me.ultraCheckEditorCardView = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.ultraCheckEditorAddNewBox = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.ultraGroupBoxAddRowSettings = New Infragistics.Win.Misc.UltraGroupBox
        Me.ultraGroupBoxAddRowPrompt = New Infragistics.Win.Misc.UltraGroupBox
        Me.ultraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.ultraComboEditorSpecialRowPromptField = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.ultraButtonAddRowPromptAppearance = New Infragistics.Win.Misc.UltraButton
        Me.ultraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.ultraTextEditorAddRowPrompt = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.ultraNumericEditorAddRowSpacingAfter = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.ultraNumericEditorAddRowSpacingBefore = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.ultraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.ultraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.ultraButtonTemplateAddRowAppearance = New Infragistics.Win.Misc.UltraButton
        Me.ultraButtonAddRowAppearance = New Infragistics.Win.Misc.UltraButton
        Me.ultraGroupBoxAllowAddNew = New Infragistics.Win.Misc.UltraGroupBox
        Me.ultraComboEditorAllowAddNew = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.ultraLabelDescription = New Infragistics.Win.Misc.UltraLabel
        Me.btnTitle = New System.Windows.Forms.Button
        Me.ultraGroupBoxSeparatorGroupBox = New Infragistics.Win.Misc.UltraGroupBox
        Me.ultraLabel13 = New Infragistics.Win.Misc.UltraLabel
        Me.ultraComboEditorSpecialRowSeparatorBorderStyle = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.ultraNumericEditorSeparatorHeight = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.ultraCheckEditorSeparator = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.ultraLabel12 = New Infragistics.Win.Misc.UltraLabel
        Me.ultraButtonSeparatorAppearance = New Infragistics.Win.Misc.UltraButton
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1.SuspendLayout()
        CType(Me.ultraGroupBoxOtherSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBoxOtherSettings.SuspendLayout()
        CType(Me.ultraCheckEditorSingleBand, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraCheckEditorCardView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraCheckEditorAddNewBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraGroupBoxAddRowSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBoxAddRowSettings.SuspendLayout()
        CType(Me.ultraGroupBoxAddRowPrompt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBoxAddRowPrompt.SuspendLayout()
        CType(Me.ultraComboEditorSpecialRowPromptField, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraTextEditorAddRowPrompt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraNumericEditorAddRowSpacingAfter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraNumericEditorAddRowSpacingBefore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraGroupBoxAllowAddNew, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBoxAllowAddNew.SuspendLayout()
        CType(Me.ultraComboEditorAllowAddNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraGroupBoxSeparatorGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBoxSeparatorGroupBox.SuspendLayout()
        CType(Me.ultraComboEditorSpecialRowSeparatorBorderStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraNumericEditorSeparatorHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraCheckEditorSeparator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Controls.Add(Me.ultraGroupBoxOtherSettings)
        Me.Panel1.Controls.Add(Me.ultraGroupBoxAddRowSettings)
        Me.Panel1.Controls.Add(Me.ultraLabelDescription)
        Me.Panel1.Controls.Add(Me.btnTitle)
        Me.Panel1.Controls.Add(Me.ultraGroupBoxSeparatorGroupBox)
        Me.Panel1.Name = "Panel1"
        Me.toolTip1.SetToolTip(Me.Panel1, resources.GetString("Panel1.ToolTip"))
        '
        'ultraGroupBoxOtherSettings
        '
        resources.ApplyResources(Me.ultraGroupBoxOtherSettings, "ultraGroupBoxOtherSettings")
        Me.ultraGroupBoxOtherSettings.Controls.Add(Me.ultraCheckEditorSingleBand)
        Me.ultraGroupBoxOtherSettings.Controls.Add(Me.ultraButtonCollapseAll)
        Me.ultraGroupBoxOtherSettings.Controls.Add(Me.ultraButtonExpandAll)
        Me.ultraGroupBoxOtherSettings.Controls.Add(Me.ultraCheckEditorCardView)
        Me.ultraGroupBoxOtherSettings.Controls.Add(Me.ultraCheckEditorAddNewBox)
        Me.ultraGroupBoxOtherSettings.Name = "ultraGroupBoxOtherSettings"
        Me.toolTip1.SetToolTip(Me.ultraGroupBoxOtherSettings, resources.GetString("ultraGroupBoxOtherSettings.ToolTip"))
        '
        'ultraCheckEditorSingleBand
        '
        resources.ApplyResources(Me.ultraCheckEditorSingleBand, "ultraCheckEditorSingleBand")
        Me.ultraCheckEditorSingleBand.Name = "ultraCheckEditorSingleBand"
        Me.toolTip1.SetToolTip(Me.ultraCheckEditorSingleBand, resources.GetString("ultraCheckEditorSingleBand.ToolTip"))
        '
        'ultraButtonCollapseAll
        '
        resources.ApplyResources(Me.ultraButtonCollapseAll, "ultraButtonCollapseAll")
        Me.ultraButtonCollapseAll.Name = "ultraButtonCollapseAll"
        Me.toolTip1.SetToolTip(Me.ultraButtonCollapseAll, resources.GetString("ultraButtonCollapseAll.ToolTip"))
        '
        'ultraButtonExpandAll
        '
        resources.ApplyResources(Me.ultraButtonExpandAll, "ultraButtonExpandAll")
        Me.ultraButtonExpandAll.Name = "ultraButtonExpandAll"
        Me.toolTip1.SetToolTip(Me.ultraButtonExpandAll, resources.GetString("ultraButtonExpandAll.ToolTip"))
        '
        'ultraCheckEditorCardView
        '
        resources.ApplyResources(Me.ultraCheckEditorCardView, "ultraCheckEditorCardView")
        Me.ultraCheckEditorCardView.Name = "ultraCheckEditorCardView"
        Me.toolTip1.SetToolTip(Me.ultraCheckEditorCardView, resources.GetString("ultraCheckEditorCardView.ToolTip"))
        '
        'ultraCheckEditorAddNewBox
        '
        resources.ApplyResources(Me.ultraCheckEditorAddNewBox, "ultraCheckEditorAddNewBox")
        Me.ultraCheckEditorAddNewBox.Name = "ultraCheckEditorAddNewBox"
        Me.toolTip1.SetToolTip(Me.ultraCheckEditorAddNewBox, resources.GetString("ultraCheckEditorAddNewBox.ToolTip"))
        '
        'ultraGroupBoxAddRowSettings
        '
        resources.ApplyResources(Me.ultraGroupBoxAddRowSettings, "ultraGroupBoxAddRowSettings")
        Me.ultraGroupBoxAddRowSettings.Controls.Add(Me.ultraGroupBoxAddRowPrompt)
        Me.ultraGroupBoxAddRowSettings.Controls.Add(Me.ultraNumericEditorAddRowSpacingAfter)
        Me.ultraGroupBoxAddRowSettings.Controls.Add(Me.ultraNumericEditorAddRowSpacingBefore)
        Me.ultraGroupBoxAddRowSettings.Controls.Add(Me.ultraLabel3)
        Me.ultraGroupBoxAddRowSettings.Controls.Add(Me.ultraLabel2)
        Me.ultraGroupBoxAddRowSettings.Controls.Add(Me.ultraButtonTemplateAddRowAppearance)
        Me.ultraGroupBoxAddRowSettings.Controls.Add(Me.ultraButtonAddRowAppearance)
        Me.ultraGroupBoxAddRowSettings.Controls.Add(Me.ultraGroupBoxAllowAddNew)
        Me.ultraGroupBoxAddRowSettings.Name = "ultraGroupBoxAddRowSettings"
        Me.toolTip1.SetToolTip(Me.ultraGroupBoxAddRowSettings, resources.GetString("ultraGroupBoxAddRowSettings.ToolTip"))
        '
        'ultraGroupBoxAddRowPrompt
        '
        resources.ApplyResources(Me.ultraGroupBoxAddRowPrompt, "ultraGroupBoxAddRowPrompt")
        Me.ultraGroupBoxAddRowPrompt.Controls.Add(Me.ultraLabel4)
        Me.ultraGroupBoxAddRowPrompt.Controls.Add(Me.ultraComboEditorSpecialRowPromptField)
        Me.ultraGroupBoxAddRowPrompt.Controls.Add(Me.ultraButtonAddRowPromptAppearance)
        Me.ultraGroupBoxAddRowPrompt.Controls.Add(Me.ultraLabel1)
        Me.ultraGroupBoxAddRowPrompt.Controls.Add(Me.ultraTextEditorAddRowPrompt)
        Me.ultraGroupBoxAddRowPrompt.Name = "ultraGroupBoxAddRowPrompt"
        Me.toolTip1.SetToolTip(Me.ultraGroupBoxAddRowPrompt, resources.GetString("ultraGroupBoxAddRowPrompt.ToolTip"))
        '
        'ultraLabel4
        '
        resources.ApplyResources(Me.ultraLabel4, "ultraLabel4")
        Me.ultraLabel4.Name = "ultraLabel4"
        Me.toolTip1.SetToolTip(Me.ultraLabel4, resources.GetString("ultraLabel4.ToolTip"))
        '
        'ultraComboEditorSpecialRowPromptField
        '
        resources.ApplyResources(Me.ultraComboEditorSpecialRowPromptField, "ultraComboEditorSpecialRowPromptField")
        Me.ultraComboEditorSpecialRowPromptField.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.ultraComboEditorSpecialRowPromptField.Name = "ultraComboEditorSpecialRowPromptField"
        Me.toolTip1.SetToolTip(Me.ultraComboEditorSpecialRowPromptField, resources.GetString("ultraComboEditorSpecialRowPromptField.ToolTip"))
        '
        'ultraButtonAddRowPromptAppearance
        '
        resources.ApplyResources(Me.ultraButtonAddRowPromptAppearance, "ultraButtonAddRowPromptAppearance")
        Me.ultraButtonAddRowPromptAppearance.Name = "ultraButtonAddRowPromptAppearance"
        Me.toolTip1.SetToolTip(Me.ultraButtonAddRowPromptAppearance, resources.GetString("ultraButtonAddRowPromptAppearance.ToolTip"))
        '
        'ultraLabel1
        '
        resources.ApplyResources(Me.ultraLabel1, "ultraLabel1")
        Me.ultraLabel1.Name = "ultraLabel1"
        Me.toolTip1.SetToolTip(Me.ultraLabel1, resources.GetString("ultraLabel1.ToolTip"))
        '
        'ultraTextEditorAddRowPrompt
        '
        resources.ApplyResources(Me.ultraTextEditorAddRowPrompt, "ultraTextEditorAddRowPrompt")
        Me.ultraTextEditorAddRowPrompt.Name = "ultraTextEditorAddRowPrompt"
        Me.toolTip1.SetToolTip(Me.ultraTextEditorAddRowPrompt, resources.GetString("ultraTextEditorAddRowPrompt.ToolTip"))
        '
        'ultraNumericEditorAddRowSpacingAfter
        '
        resources.ApplyResources(Me.ultraNumericEditorAddRowSpacingAfter, "ultraNumericEditorAddRowSpacingAfter")
        Me.ultraNumericEditorAddRowSpacingAfter.MaskInput = "{double:-2.0:c}"
        Me.ultraNumericEditorAddRowSpacingAfter.MaxValue = 99
        Me.ultraNumericEditorAddRowSpacingAfter.MinValue = -1
        Me.ultraNumericEditorAddRowSpacingAfter.Name = "ultraNumericEditorAddRowSpacingAfter"
        Me.ultraNumericEditorAddRowSpacingAfter.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.ultraNumericEditorAddRowSpacingAfter.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.toolTip1.SetToolTip(Me.ultraNumericEditorAddRowSpacingAfter, resources.GetString("ultraNumericEditorAddRowSpacingAfter.ToolTip"))
        '
        'ultraNumericEditorAddRowSpacingBefore
        '
        resources.ApplyResources(Me.ultraNumericEditorAddRowSpacingBefore, "ultraNumericEditorAddRowSpacingBefore")
        Me.ultraNumericEditorAddRowSpacingBefore.MaskInput = "{double:-2.0:c}"
        Me.ultraNumericEditorAddRowSpacingBefore.MaxValue = 99
        Me.ultraNumericEditorAddRowSpacingBefore.MinValue = -1
        Me.ultraNumericEditorAddRowSpacingBefore.Name = "ultraNumericEditorAddRowSpacingBefore"
        Me.ultraNumericEditorAddRowSpacingBefore.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.ultraNumericEditorAddRowSpacingBefore.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.toolTip1.SetToolTip(Me.ultraNumericEditorAddRowSpacingBefore, resources.GetString("ultraNumericEditorAddRowSpacingBefore.ToolTip"))
        '
        'ultraLabel3
        '
        resources.ApplyResources(Me.ultraLabel3, "ultraLabel3")
        resources.ApplyResources(Appearance14, "Appearance14")
        Me.ultraLabel3.Appearance = Appearance14
        Me.ultraLabel3.Name = "ultraLabel3"
        Me.toolTip1.SetToolTip(Me.ultraLabel3, resources.GetString("ultraLabel3.ToolTip"))
        '
        'ultraLabel2
        '
        resources.ApplyResources(Me.ultraLabel2, "ultraLabel2")
        Me.ultraLabel2.Name = "ultraLabel2"
        Me.toolTip1.SetToolTip(Me.ultraLabel2, resources.GetString("ultraLabel2.ToolTip"))
        '
        'ultraButtonTemplateAddRowAppearance
        '
        resources.ApplyResources(Me.ultraButtonTemplateAddRowAppearance, "ultraButtonTemplateAddRowAppearance")
        Me.ultraButtonTemplateAddRowAppearance.Name = "ultraButtonTemplateAddRowAppearance"
        Me.toolTip1.SetToolTip(Me.ultraButtonTemplateAddRowAppearance, resources.GetString("ultraButtonTemplateAddRowAppearance.ToolTip"))
        '
        'ultraButtonAddRowAppearance
        '
        resources.ApplyResources(Me.ultraButtonAddRowAppearance, "ultraButtonAddRowAppearance")
        Me.ultraButtonAddRowAppearance.Name = "ultraButtonAddRowAppearance"
        Me.toolTip1.SetToolTip(Me.ultraButtonAddRowAppearance, resources.GetString("ultraButtonAddRowAppearance.ToolTip"))
        '
        'ultraGroupBoxAllowAddNew
        '
        resources.ApplyResources(Me.ultraGroupBoxAllowAddNew, "ultraGroupBoxAllowAddNew")
        Me.ultraGroupBoxAllowAddNew.Controls.Add(Me.ultraComboEditorAllowAddNew)
        Me.ultraGroupBoxAllowAddNew.Name = "ultraGroupBoxAllowAddNew"
        Me.toolTip1.SetToolTip(Me.ultraGroupBoxAllowAddNew, resources.GetString("ultraGroupBoxAllowAddNew.ToolTip"))
        '
        'ultraComboEditorAllowAddNew
        '
        resources.ApplyResources(Me.ultraComboEditorAllowAddNew, "ultraComboEditorAllowAddNew")
        Me.ultraComboEditorAllowAddNew.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.ultraComboEditorAllowAddNew.Name = "ultraComboEditorAllowAddNew"
        Me.toolTip1.SetToolTip(Me.ultraComboEditorAllowAddNew, resources.GetString("ultraComboEditorAllowAddNew.ToolTip"))
        '
        'ultraLabelDescription
        '
        resources.ApplyResources(Me.ultraLabelDescription, "ultraLabelDescription")
        Me.ultraLabelDescription.Name = "ultraLabelDescription"
        Me.toolTip1.SetToolTip(Me.ultraLabelDescription, resources.GetString("ultraLabelDescription.ToolTip"))
        '
        'btnTitle
        '
        resources.ApplyResources(Me.btnTitle, "btnTitle")
        Me.btnTitle.Name = "btnTitle"
        Me.toolTip1.SetToolTip(Me.btnTitle, resources.GetString("btnTitle.ToolTip"))
        '
        'ultraGroupBoxSeparatorGroupBox
        '
        resources.ApplyResources(Me.ultraGroupBoxSeparatorGroupBox, "ultraGroupBoxSeparatorGroupBox")
        Me.ultraGroupBoxSeparatorGroupBox.Controls.Add(Me.ultraLabel13)
        Me.ultraGroupBoxSeparatorGroupBox.Controls.Add(Me.ultraComboEditorSpecialRowSeparatorBorderStyle)
        Me.ultraGroupBoxSeparatorGroupBox.Controls.Add(Me.ultraNumericEditorSeparatorHeight)
        Me.ultraGroupBoxSeparatorGroupBox.Controls.Add(Me.ultraCheckEditorSeparator)
        Me.ultraGroupBoxSeparatorGroupBox.Controls.Add(Me.ultraLabel12)
        Me.ultraGroupBoxSeparatorGroupBox.Controls.Add(Me.ultraButtonSeparatorAppearance)
        Me.ultraGroupBoxSeparatorGroupBox.Name = "ultraGroupBoxSeparatorGroupBox"
        Me.toolTip1.SetToolTip(Me.ultraGroupBoxSeparatorGroupBox, resources.GetString("ultraGroupBoxSeparatorGroupBox.ToolTip"))
        '
        'ultraLabel13
        '
        resources.ApplyResources(Me.ultraLabel13, "ultraLabel13")
        resources.ApplyResources(Appearance15, "Appearance15")
        Me.ultraLabel13.Appearance = Appearance15
        Me.ultraLabel13.Name = "ultraLabel13"
        Me.toolTip1.SetToolTip(Me.ultraLabel13, resources.GetString("ultraLabel13.ToolTip"))
        '
        'ultraComboEditorSpecialRowSeparatorBorderStyle
        '
        resources.ApplyResources(Me.ultraComboEditorSpecialRowSeparatorBorderStyle, "ultraComboEditorSpecialRowSeparatorBorderStyle")
        Me.ultraComboEditorSpecialRowSeparatorBorderStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.ultraComboEditorSpecialRowSeparatorBorderStyle.Name = "ultraComboEditorSpecialRowSeparatorBorderStyle"
        Me.toolTip1.SetToolTip(Me.ultraComboEditorSpecialRowSeparatorBorderStyle, resources.GetString("ultraComboEditorSpecialRowSeparatorBorderStyle.ToolTip"))
        '
        'ultraNumericEditorSeparatorHeight
        '
        resources.ApplyResources(Me.ultraNumericEditorSeparatorHeight, "ultraNumericEditorSeparatorHeight")
        Me.ultraNumericEditorSeparatorHeight.MaskInput = "{double:-2.0:c}"
        Me.ultraNumericEditorSeparatorHeight.MaxValue = 500
        Me.ultraNumericEditorSeparatorHeight.MinValue = -1
        Me.ultraNumericEditorSeparatorHeight.Name = "ultraNumericEditorSeparatorHeight"
        Me.ultraNumericEditorSeparatorHeight.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.ultraNumericEditorSeparatorHeight.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.toolTip1.SetToolTip(Me.ultraNumericEditorSeparatorHeight, resources.GetString("ultraNumericEditorSeparatorHeight.ToolTip"))
        Me.ultraNumericEditorSeparatorHeight.Value = -1
        '
        'ultraCheckEditorSeparator
        '
        resources.ApplyResources(Me.ultraCheckEditorSeparator, "ultraCheckEditorSeparator")
        Me.ultraCheckEditorSeparator.Name = "ultraCheckEditorSeparator"
        Me.toolTip1.SetToolTip(Me.ultraCheckEditorSeparator, resources.GetString("ultraCheckEditorSeparator.ToolTip"))
        '
        'ultraLabel12
        '
        resources.ApplyResources(Me.ultraLabel12, "ultraLabel12")
        resources.ApplyResources(Appearance16, "Appearance16")
        Me.ultraLabel12.Appearance = Appearance16
        Me.ultraLabel12.Name = "ultraLabel12"
        Me.toolTip1.SetToolTip(Me.ultraLabel12, resources.GetString("ultraLabel12.ToolTip"))
        '
        'ultraButtonSeparatorAppearance
        '
        resources.ApplyResources(Me.ultraButtonSeparatorAppearance, "ultraButtonSeparatorAppearance")
        Me.ultraButtonSeparatorAppearance.Name = "ultraButtonSeparatorAppearance"
        Me.toolTip1.SetToolTip(Me.ultraButtonSeparatorAppearance, resources.GetString("ultraButtonSeparatorAppearance.ToolTip"))
        '
        'UltraGrid1
        '
        resources.ApplyResources(Me.UltraGrid1, "UltraGrid1")
        Appearance4.BackColor = System.Drawing.SystemColors.Window
        Appearance4.BorderColor = System.Drawing.SystemColors.InactiveCaption
        resources.ApplyResources(Appearance4, "Appearance4")
        Me.UltraGrid1.DisplayLayout.Appearance = Appearance4
        Me.UltraGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraGrid1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance5.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance5.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance5.BorderColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Appearance5, "Appearance5")
        Me.UltraGrid1.DisplayLayout.GroupByBox.Appearance = Appearance5
        Appearance6.ForeColor = System.Drawing.SystemColors.GrayText
        resources.ApplyResources(Appearance6, "Appearance6")
        Me.UltraGrid1.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance6
        Me.UltraGrid1.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance7.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance7.BackColor2 = System.Drawing.SystemColors.Control
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.ForeColor = System.Drawing.SystemColors.GrayText
        resources.ApplyResources(Appearance7, "Appearance7")
        Me.UltraGrid1.DisplayLayout.GroupByBox.PromptAppearance = Appearance7
        Me.UltraGrid1.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraGrid1.DisplayLayout.MaxRowScrollRegions = 1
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
        Appearance10.BackColor = System.Drawing.SystemColors.Control
        Appearance10.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance10.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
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
        Me.UltraGrid1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance13.BackColor = System.Drawing.SystemColors.ControlLight
        resources.ApplyResources(Appearance13, "Appearance13")
        Me.UltraGrid1.DisplayLayout.Override.TemplateAddRowAppearance = Appearance13
        Me.UltraGrid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.toolTip1.SetToolTip(Me.UltraGrid1, resources.GetString("UltraGrid1.ToolTip"))
        '
        'frmAddRow
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.UltraGrid1)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmAddRow"
        Me.toolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.Panel1.ResumeLayout(False)
        CType(Me.ultraGroupBoxOtherSettings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBoxOtherSettings.ResumeLayout(False)
        CType(Me.ultraCheckEditorSingleBand, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraCheckEditorCardView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraCheckEditorAddNewBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraGroupBoxAddRowSettings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBoxAddRowSettings.ResumeLayout(False)
        Me.ultraGroupBoxAddRowSettings.PerformLayout()
        CType(Me.ultraGroupBoxAddRowPrompt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBoxAddRowPrompt.ResumeLayout(False)
        Me.ultraGroupBoxAddRowPrompt.PerformLayout()
        CType(Me.ultraComboEditorSpecialRowPromptField, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraTextEditorAddRowPrompt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraNumericEditorAddRowSpacingAfter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraNumericEditorAddRowSpacingBefore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraGroupBoxAllowAddNew, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBoxAllowAddNew.ResumeLayout(False)
        Me.ultraGroupBoxAllowAddNew.PerformLayout()
        CType(Me.ultraComboEditorAllowAddNew, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraGroupBoxSeparatorGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBoxSeparatorGroupBox.ResumeLayout(False)
        Me.ultraGroupBoxSeparatorGroupBox.PerformLayout()
        CType(Me.ultraComboEditorSpecialRowSeparatorBorderStyle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraNumericEditorSeparatorHeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraCheckEditorSeparator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
