Namespace SamplesExplorer
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEmptyRows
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
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnTitle As System.Windows.Forms.Button
    Friend WithEvents ultraGroupBoxEmptyRowSettings As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ultraButtonRowSelectorAppearance As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ultraButtonRowAppearance As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ultraButtonCellAppearance As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ultraButtonEmptyAreaAppearance As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ultraCheckEditorShowEmptyRows As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents ultraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraComboEditorStyle As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ultraButtonAlternateRowApearance As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraLabelDescription As Infragistics.Win.Misc.UltraLabel

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEmptyRows))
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
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.ultraLabelDescription = New Infragistics.Win.Misc.UltraLabel
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnTitle = New System.Windows.Forms.Button
        Me.ultraGroupBoxEmptyRowSettings = New Infragistics.Win.Misc.UltraGroupBox
        Me.ultraButtonAlternateRowApearance = New Infragistics.Win.Misc.UltraButton
        Me.ultraButtonRowSelectorAppearance = New Infragistics.Win.Misc.UltraButton
        Me.ultraButtonRowAppearance = New Infragistics.Win.Misc.UltraButton
        Me.ultraButtonCellAppearance = New Infragistics.Win.Misc.UltraButton
        Me.ultraButtonEmptyAreaAppearance = New Infragistics.Win.Misc.UltraButton
        Me.ultraCheckEditorShowEmptyRows = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.ultraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.ultraComboEditorStyle = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.ultraGroupBoxEmptyRowSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBoxEmptyRowSettings.SuspendLayout()
        CType(Me.ultraCheckEditorShowEmptyRows, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraComboEditorStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ultraLabelDescription
        '
        resources.ApplyResources(Me.ultraLabelDescription, "ultraLabelDescription")
        Me.ultraLabelDescription.Name = "ultraLabelDescription"
        '
        'UltraGrid1
        '
        resources.ApplyResources(Me.UltraGrid1, "UltraGrid1")
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.UltraGrid1.DisplayLayout.Appearance = Appearance1
        Me.UltraGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraGrid1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid1.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Appearance2.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance2.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance2.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.GroupByBox.Appearance = Appearance2
        Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid1.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance3
        Me.UltraGrid1.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance4.BackColor2 = System.Drawing.SystemColors.Control
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid1.DisplayLayout.GroupByBox.PromptAppearance = Appearance4
        Me.UltraGrid1.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraGrid1.DisplayLayout.MaxRowScrollRegions = 1
        Appearance5.BackColor = System.Drawing.SystemColors.Window
        Appearance5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraGrid1.DisplayLayout.Override.ActiveCellAppearance = Appearance5
        Appearance6.BackColor = System.Drawing.SystemColors.Highlight
        Appearance6.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.UltraGrid1.DisplayLayout.Override.ActiveRowAppearance = Appearance6
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.Override.CardAreaAppearance = Appearance7
        Appearance8.BorderColor = System.Drawing.Color.Silver
        Appearance8.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.UltraGrid1.DisplayLayout.Override.CellAppearance = Appearance8
        Me.UltraGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.UltraGrid1.DisplayLayout.Override.CellPadding = 0
        Appearance9.BackColor = System.Drawing.SystemColors.Control
        Appearance9.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance9.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance9.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.Override.GroupByRowAppearance = Appearance9
        resources.ApplyResources(Appearance10, "Appearance10")
        Me.UltraGrid1.DisplayLayout.Override.HeaderAppearance = Appearance10
        Me.UltraGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.UltraGrid1.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Me.UltraGrid1.DisplayLayout.Override.RowAppearance = Appearance11
        Appearance12.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UltraGrid1.DisplayLayout.Override.TemplateAddRowAppearance = Appearance12
        Me.UltraGrid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraGrid1.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.UltraGrid1.Name = "UltraGrid1"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnTitle)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'btnTitle
        '
        resources.ApplyResources(Me.btnTitle, "btnTitle")
        Me.btnTitle.Name = "btnTitle"
        '
        'ultraGroupBoxEmptyRowSettings
        '
        Appearance13.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.ultraGroupBoxEmptyRowSettings.Appearance = Appearance13
        Me.ultraGroupBoxEmptyRowSettings.Controls.Add(Me.ultraButtonAlternateRowApearance)
        Me.ultraGroupBoxEmptyRowSettings.Controls.Add(Me.ultraButtonRowSelectorAppearance)
        Me.ultraGroupBoxEmptyRowSettings.Controls.Add(Me.ultraButtonRowAppearance)
        Me.ultraGroupBoxEmptyRowSettings.Controls.Add(Me.ultraButtonCellAppearance)
        Me.ultraGroupBoxEmptyRowSettings.Controls.Add(Me.ultraButtonEmptyAreaAppearance)
        Me.ultraGroupBoxEmptyRowSettings.Controls.Add(Me.ultraCheckEditorShowEmptyRows)
        Me.ultraGroupBoxEmptyRowSettings.Controls.Add(Me.ultraLabel2)
        Me.ultraGroupBoxEmptyRowSettings.Controls.Add(Me.ultraComboEditorStyle)
        resources.ApplyResources(Me.ultraGroupBoxEmptyRowSettings, "ultraGroupBoxEmptyRowSettings")
        Me.ultraGroupBoxEmptyRowSettings.Name = "ultraGroupBoxEmptyRowSettings"
        Me.ultraGroupBoxEmptyRowSettings.UseMnemonic = False
        '
        'ultraButtonAlternateRowApearance
        '
        resources.ApplyResources(Me.ultraButtonAlternateRowApearance, "ultraButtonAlternateRowApearance")
        Me.ultraButtonAlternateRowApearance.Name = "ultraButtonAlternateRowApearance"
        '
        'ultraButtonRowSelectorAppearance
        '
        resources.ApplyResources(Me.ultraButtonRowSelectorAppearance, "ultraButtonRowSelectorAppearance")
        Me.ultraButtonRowSelectorAppearance.Name = "ultraButtonRowSelectorAppearance"
        Me.toolTip1.SetToolTip(Me.ultraButtonRowSelectorAppearance, resources.GetString("ultraButtonRowSelectorAppearance.ToolTip"))
        '
        'ultraButtonRowAppearance
        '
        resources.ApplyResources(Me.ultraButtonRowAppearance, "ultraButtonRowAppearance")
        Me.ultraButtonRowAppearance.Name = "ultraButtonRowAppearance"
        Me.toolTip1.SetToolTip(Me.ultraButtonRowAppearance, resources.GetString("ultraButtonRowAppearance.ToolTip"))
        '
        'ultraButtonCellAppearance
        '
        resources.ApplyResources(Me.ultraButtonCellAppearance, "ultraButtonCellAppearance")
        Me.ultraButtonCellAppearance.Name = "ultraButtonCellAppearance"
        Me.toolTip1.SetToolTip(Me.ultraButtonCellAppearance, resources.GetString("ultraButtonCellAppearance.ToolTip"))
        '
        'ultraButtonEmptyAreaAppearance
        '
        resources.ApplyResources(Me.ultraButtonEmptyAreaAppearance, "ultraButtonEmptyAreaAppearance")
        Me.ultraButtonEmptyAreaAppearance.Name = "ultraButtonEmptyAreaAppearance"
        Me.toolTip1.SetToolTip(Me.ultraButtonEmptyAreaAppearance, resources.GetString("ultraButtonEmptyAreaAppearance.ToolTip"))
        '
        'ultraCheckEditorShowEmptyRows
        '
        resources.ApplyResources(Me.ultraCheckEditorShowEmptyRows, "ultraCheckEditorShowEmptyRows")
        Me.ultraCheckEditorShowEmptyRows.Name = "ultraCheckEditorShowEmptyRows"
        '
        'ultraLabel2
        '
        resources.ApplyResources(Appearance14, "Appearance14")
        Me.ultraLabel2.Appearance = Appearance14
        resources.ApplyResources(Me.ultraLabel2, "ultraLabel2")
        Me.ultraLabel2.Name = "ultraLabel2"
        '
        'ultraComboEditorStyle
        '
        Me.ultraComboEditorStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        resources.ApplyResources(Me.ultraComboEditorStyle, "ultraComboEditorStyle")
        Me.ultraComboEditorStyle.Name = "ultraComboEditorStyle"
        '
        'toolTip1
        '
        Me.toolTip1.AutomaticDelay = 0
        Me.toolTip1.AutoPopDelay = 50000
        Me.toolTip1.InitialDelay = 500
        Me.toolTip1.ReshowDelay = 100
        '
        'UltraLabel1
        '
        resources.ApplyResources(Me.UltraLabel1, "UltraLabel1")
        Me.UltraLabel1.Name = "UltraLabel1"
        '
        'frmEmptyRows
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.UltraGrid1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ultraGroupBoxEmptyRowSettings)
        Me.Controls.Add(Me.ultraLabelDescription)
        Me.Name = "frmEmptyRows"
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.ultraGroupBoxEmptyRowSettings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBoxEmptyRowSettings.ResumeLayout(False)
        Me.ultraGroupBoxEmptyRowSettings.PerformLayout()
        CType(Me.ultraCheckEditorShowEmptyRows, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraComboEditorStyle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
