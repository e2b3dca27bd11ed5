Namespace SamplesExplorer
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFixedRows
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

    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ultraCheckEditorSingleBand As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents ultraGroupBoxFixedRowsAppearances As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ultraNumericEditorSeparatorHeight As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents ultraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraButtonSeparatorAppearance As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ultraButtonOverrideFixedRowAppearance As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ultraButtonOverrideFixedRowSelectorAppearance As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ultraButtonOverrideFixedRowCellAppearance As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ultraCheckEditorSeparator As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents ultraGroupBoxFixedRowSettings As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ultraNumericEditorFixedRowsLimit As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents ultraLabelOverrideFixedRowsLimit As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraLabelOverrideFixedRowSortOrder As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraComboEditorOverrideFixedRowSortOrder As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ultraLabelOverrideFixedRowStyle As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraLabelOverrideFixedRowIndicator As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraComboEditorOverrideFixedRowStyle As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ultraComboEditorOverrideFixedRowIndicator As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents btnTitle As Button

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFixedRows))
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ultraCheckEditorSingleBand = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.ultraGroupBoxFixedRowsAppearances = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ultraNumericEditorSeparatorHeight = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.ultraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraButtonSeparatorAppearance = New Infragistics.Win.Misc.UltraButton()
        Me.ultraButtonOverrideFixedRowAppearance = New Infragistics.Win.Misc.UltraButton()
        Me.ultraButtonOverrideFixedRowSelectorAppearance = New Infragistics.Win.Misc.UltraButton()
        Me.ultraButtonOverrideFixedRowCellAppearance = New Infragistics.Win.Misc.UltraButton()
        Me.ultraCheckEditorSeparator = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.ultraGroupBoxFixedRowSettings = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ultraNumericEditorFixedRowsLimit = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.ultraLabelOverrideFixedRowsLimit = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraLabelOverrideFixedRowSortOrder = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraComboEditorOverrideFixedRowSortOrder = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ultraLabelOverrideFixedRowStyle = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraLabelOverrideFixedRowIndicator = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraComboEditorOverrideFixedRowStyle = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ultraComboEditorOverrideFixedRowIndicator = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.btnTitle = New System.Windows.Forms.Button()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.ultraCheckEditorSingleBand, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraGroupBoxFixedRowsAppearances, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBoxFixedRowsAppearances.SuspendLayout()
        CType(Me.ultraNumericEditorSeparatorHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraCheckEditorSeparator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraGroupBoxFixedRowSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBoxFixedRowSettings.SuspendLayout()
        CType(Me.ultraNumericEditorFixedRowsLimit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraComboEditorOverrideFixedRowSortOrder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraComboEditorOverrideFixedRowStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraComboEditorOverrideFixedRowIndicator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraGrid1
        '
        Appearance1.BackColor = System.Drawing.Color.FromArgb(250, 250, 255)
        Me.UltraGrid1.DisplayLayout.Appearance = Appearance1
        Me.UltraGrid1.DisplayLayout.InterBandSpacing = 10
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid1.DisplayLayout.Override.CardAreaAppearance = Appearance2
        Me.UltraGrid1.DisplayLayout.Override.FixedHeaderIndicator = Infragistics.Win.UltraWinGrid.FixedHeaderIndicator.Button
        Appearance3.BackColor = System.Drawing.Color.FromArgb(247, 247, 249)
        Appearance3.BackColor2 = System.Drawing.Color.FromArgb(168, 167, 191)
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Appearance3, "Appearance3")
        Appearance3.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraGrid1.DisplayLayout.Override.HeaderAppearance = Appearance3
        Me.UltraGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance4.BorderColor = System.Drawing.Color.FromArgb(168, 167, 191)
        Me.UltraGrid1.DisplayLayout.Override.RowAppearance = Appearance4
        Appearance5.BackColor = System.Drawing.Color.FromArgb(247, 247, 249)
        Appearance5.BackColor2 = System.Drawing.Color.FromArgb(168, 167, 191)
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraGrid1.DisplayLayout.Override.RowSelectorAppearance = Appearance5
        Appearance6.BackColor = System.Drawing.Color.FromArgb(168, 167, 191)
        Appearance6.BackColor2 = System.Drawing.Color.FromArgb(247, 247, 249)
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance6.ForeColor = System.Drawing.Color.Black
        Me.UltraGrid1.DisplayLayout.Override.SelectedRowAppearance = Appearance6
        Me.UltraGrid1.DisplayLayout.RowConnectorColor = System.Drawing.Color.FromArgb(168, 167, 191)
        Me.UltraGrid1.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.UltraGrid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.UltraGrid1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraGrid1.DisplayLayout.UseFixedHeaders = True
        resources.ApplyResources(Me.UltraGrid1, "UltraGrid1")
        Me.UltraGrid1.Name = "UltraGrid1"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ultraCheckEditorSingleBand)
        Me.Panel1.Controls.Add(Me.ultraGroupBoxFixedRowsAppearances)
        Me.Panel1.Controls.Add(Me.ultraGroupBoxFixedRowSettings)
        Me.Panel1.Controls.Add(Me.btnTitle)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'ultraCheckEditorSingleBand
        '
        resources.ApplyResources(Me.ultraCheckEditorSingleBand, "ultraCheckEditorSingleBand")
        Me.ultraCheckEditorSingleBand.Name = "ultraCheckEditorSingleBand"
        '
        'ultraGroupBoxFixedRowsAppearances
        '
        Me.ultraGroupBoxFixedRowsAppearances.Controls.Add(Me.ultraNumericEditorSeparatorHeight)
        Me.ultraGroupBoxFixedRowsAppearances.Controls.Add(Me.ultraLabel1)
        Me.ultraGroupBoxFixedRowsAppearances.Controls.Add(Me.ultraButtonSeparatorAppearance)
        Me.ultraGroupBoxFixedRowsAppearances.Controls.Add(Me.ultraButtonOverrideFixedRowAppearance)
        Me.ultraGroupBoxFixedRowsAppearances.Controls.Add(Me.ultraButtonOverrideFixedRowSelectorAppearance)
        Me.ultraGroupBoxFixedRowsAppearances.Controls.Add(Me.ultraButtonOverrideFixedRowCellAppearance)
        Me.ultraGroupBoxFixedRowsAppearances.Controls.Add(Me.ultraCheckEditorSeparator)
        resources.ApplyResources(Me.ultraGroupBoxFixedRowsAppearances, "ultraGroupBoxFixedRowsAppearances")
        Me.ultraGroupBoxFixedRowsAppearances.Name = "ultraGroupBoxFixedRowsAppearances"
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
        Me.ultraNumericEditorSeparatorHeight.Value = -1
        '
        'ultraLabel1
        '
        resources.ApplyResources(Me.ultraLabel1, "ultraLabel1")
        Me.ultraLabel1.Name = "ultraLabel1"
        '
        'ultraButtonSeparatorAppearance
        '
        resources.ApplyResources(Me.ultraButtonSeparatorAppearance, "ultraButtonSeparatorAppearance")
        Me.ultraButtonSeparatorAppearance.Name = "ultraButtonSeparatorAppearance"
        '
        'ultraButtonOverrideFixedRowAppearance
        '
        resources.ApplyResources(Me.ultraButtonOverrideFixedRowAppearance, "ultraButtonOverrideFixedRowAppearance")
        Me.ultraButtonOverrideFixedRowAppearance.Name = "ultraButtonOverrideFixedRowAppearance"
        '
        'ultraButtonOverrideFixedRowSelectorAppearance
        '
        resources.ApplyResources(Me.ultraButtonOverrideFixedRowSelectorAppearance, "ultraButtonOverrideFixedRowSelectorAppearance")
        Me.ultraButtonOverrideFixedRowSelectorAppearance.Name = "ultraButtonOverrideFixedRowSelectorAppearance"
        '
        'ultraButtonOverrideFixedRowCellAppearance
        '
        resources.ApplyResources(Me.ultraButtonOverrideFixedRowCellAppearance, "ultraButtonOverrideFixedRowCellAppearance")
        Me.ultraButtonOverrideFixedRowCellAppearance.Name = "ultraButtonOverrideFixedRowCellAppearance"
        '
        'ultraCheckEditorSeparator
        '
        resources.ApplyResources(Me.ultraCheckEditorSeparator, "ultraCheckEditorSeparator")
        Me.ultraCheckEditorSeparator.Name = "ultraCheckEditorSeparator"
        '
        'ultraGroupBoxFixedRowSettings
        '
        Me.ultraGroupBoxFixedRowSettings.Controls.Add(Me.ultraNumericEditorFixedRowsLimit)
        Me.ultraGroupBoxFixedRowSettings.Controls.Add(Me.ultraLabelOverrideFixedRowsLimit)
        Me.ultraGroupBoxFixedRowSettings.Controls.Add(Me.ultraLabelOverrideFixedRowSortOrder)
        Me.ultraGroupBoxFixedRowSettings.Controls.Add(Me.ultraComboEditorOverrideFixedRowSortOrder)
        Me.ultraGroupBoxFixedRowSettings.Controls.Add(Me.ultraLabelOverrideFixedRowStyle)
        Me.ultraGroupBoxFixedRowSettings.Controls.Add(Me.ultraLabelOverrideFixedRowIndicator)
        Me.ultraGroupBoxFixedRowSettings.Controls.Add(Me.ultraComboEditorOverrideFixedRowStyle)
        Me.ultraGroupBoxFixedRowSettings.Controls.Add(Me.ultraComboEditorOverrideFixedRowIndicator)
        resources.ApplyResources(Me.ultraGroupBoxFixedRowSettings, "ultraGroupBoxFixedRowSettings")
        Me.ultraGroupBoxFixedRowSettings.Name = "ultraGroupBoxFixedRowSettings"
        Me.ultraGroupBoxFixedRowSettings.UseMnemonic = False
        '
        'ultraNumericEditorFixedRowsLimit
        '
        resources.ApplyResources(Me.ultraNumericEditorFixedRowsLimit, "ultraNumericEditorFixedRowsLimit")
        Me.ultraNumericEditorFixedRowsLimit.MaskInput = "{double:-2.0:c}"
        Me.ultraNumericEditorFixedRowsLimit.MaxValue = 40
        Me.ultraNumericEditorFixedRowsLimit.MinValue = -1
        Me.ultraNumericEditorFixedRowsLimit.Name = "ultraNumericEditorFixedRowsLimit"
        Me.ultraNumericEditorFixedRowsLimit.PromptChar = " "c
        Me.ultraNumericEditorFixedRowsLimit.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.ultraNumericEditorFixedRowsLimit.Value = -1
        '
        'ultraLabelOverrideFixedRowsLimit
        '
        resources.ApplyResources(Me.ultraLabelOverrideFixedRowsLimit, "ultraLabelOverrideFixedRowsLimit")
        Me.ultraLabelOverrideFixedRowsLimit.Name = "ultraLabelOverrideFixedRowsLimit"
        '
        'ultraLabelOverrideFixedRowSortOrder
        '
        resources.ApplyResources(Me.ultraLabelOverrideFixedRowSortOrder, "ultraLabelOverrideFixedRowSortOrder")
        Me.ultraLabelOverrideFixedRowSortOrder.Name = "ultraLabelOverrideFixedRowSortOrder"
        '
        'ultraComboEditorOverrideFixedRowSortOrder
        '
        Me.ultraComboEditorOverrideFixedRowSortOrder.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        resources.ApplyResources(Me.ultraComboEditorOverrideFixedRowSortOrder, "ultraComboEditorOverrideFixedRowSortOrder")
        Me.ultraComboEditorOverrideFixedRowSortOrder.Name = "ultraComboEditorOverrideFixedRowSortOrder"
        '
        'ultraLabelOverrideFixedRowStyle
        '
        resources.ApplyResources(Me.ultraLabelOverrideFixedRowStyle, "ultraLabelOverrideFixedRowStyle")
        Me.ultraLabelOverrideFixedRowStyle.Name = "ultraLabelOverrideFixedRowStyle"
        '
        'ultraLabelOverrideFixedRowIndicator
        '
        resources.ApplyResources(Me.ultraLabelOverrideFixedRowIndicator, "ultraLabelOverrideFixedRowIndicator")
        Me.ultraLabelOverrideFixedRowIndicator.Name = "ultraLabelOverrideFixedRowIndicator"
        '
        'ultraComboEditorOverrideFixedRowStyle
        '
        Me.ultraComboEditorOverrideFixedRowStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        resources.ApplyResources(Me.ultraComboEditorOverrideFixedRowStyle, "ultraComboEditorOverrideFixedRowStyle")
        Me.ultraComboEditorOverrideFixedRowStyle.Name = "ultraComboEditorOverrideFixedRowStyle"
        '
        'ultraComboEditorOverrideFixedRowIndicator
        '
        Me.ultraComboEditorOverrideFixedRowIndicator.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        resources.ApplyResources(Me.ultraComboEditorOverrideFixedRowIndicator, "ultraComboEditorOverrideFixedRowIndicator")
        Me.ultraComboEditorOverrideFixedRowIndicator.Name = "ultraComboEditorOverrideFixedRowIndicator"
        '
        'btnTitle
        '
        resources.ApplyResources(Me.btnTitle, "btnTitle")
        Me.btnTitle.Name = "btnTitle"
        '
        'frmFixedRows
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.UltraGrid1)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmFixedRows"
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.ultraCheckEditorSingleBand, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraGroupBoxFixedRowsAppearances, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBoxFixedRowsAppearances.ResumeLayout(False)
        Me.ultraGroupBoxFixedRowsAppearances.PerformLayout()
        CType(Me.ultraNumericEditorSeparatorHeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraCheckEditorSeparator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraGroupBoxFixedRowSettings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBoxFixedRowSettings.ResumeLayout(False)
        Me.ultraGroupBoxFixedRowSettings.PerformLayout()
        CType(Me.ultraNumericEditorFixedRowsLimit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraComboEditorOverrideFixedRowSortOrder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraComboEditorOverrideFixedRowStyle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraComboEditorOverrideFixedRowIndicator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
