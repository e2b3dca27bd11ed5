Namespace SamplesExplorer
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMergedCells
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
    Friend WithEvents ultraComboEditorColumnMergedCellEvaluationType As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ultraComboEditorColumnMergedCellContentArea As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ultraComboEditorColumnMergedCellStyle As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ultraComboEditorColumn As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ultraLabelSelectColumn As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraLabelColumnMergedCellStyle As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraLabelColumnMergedCellContentArea As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraLabelColumnMergedCellEvaluationType As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraButtonColumnMergedCellAppearance As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ultraGroupBoxMergedCellsSettings As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ultraButtonOverrideMergedCellAppearance As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ultraLabelOverrideMergedCellStyle As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraLabelOverrideMergedCellContentArea As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraComboEditorOverrideMergedCellStyle As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ultraComboEditorOverrideMergedCellContentArea As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents btnTitle As System.Windows.Forms.Button
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMergedCells))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ultraGroupBoxOtherSettings = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ultraComboEditorColumnMergedCellEvaluationType = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ultraComboEditorColumnMergedCellContentArea = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ultraComboEditorColumnMergedCellStyle = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ultraComboEditorColumn = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ultraLabelSelectColumn = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraLabelColumnMergedCellStyle = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraLabelColumnMergedCellContentArea = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraLabelColumnMergedCellEvaluationType = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraButtonColumnMergedCellAppearance = New Infragistics.Win.Misc.UltraButton()
        Me.ultraGroupBoxMergedCellsSettings = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ultraButtonOverrideMergedCellAppearance = New Infragistics.Win.Misc.UltraButton()
        Me.ultraLabelOverrideMergedCellStyle = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraLabelOverrideMergedCellContentArea = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraComboEditorOverrideMergedCellStyle = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ultraComboEditorOverrideMergedCellContentArea = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.btnTitle = New System.Windows.Forms.Button()
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.Panel1.SuspendLayout()
        CType(Me.ultraGroupBoxOtherSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBoxOtherSettings.SuspendLayout()
        CType(Me.ultraComboEditorColumnMergedCellEvaluationType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraComboEditorColumnMergedCellContentArea, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraComboEditorColumnMergedCellStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraComboEditorColumn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraGroupBoxMergedCellsSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBoxMergedCellsSettings.SuspendLayout()
        CType(Me.ultraComboEditorOverrideMergedCellStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraComboEditorOverrideMergedCellContentArea, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ultraGroupBoxOtherSettings)
        Me.Panel1.Controls.Add(Me.ultraGroupBoxMergedCellsSettings)
        Me.Panel1.Controls.Add(Me.btnTitle)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'ultraGroupBoxOtherSettings
        '
        Me.ultraGroupBoxOtherSettings.Controls.Add(Me.ultraComboEditorColumnMergedCellEvaluationType)
        Me.ultraGroupBoxOtherSettings.Controls.Add(Me.ultraComboEditorColumnMergedCellContentArea)
        Me.ultraGroupBoxOtherSettings.Controls.Add(Me.ultraComboEditorColumnMergedCellStyle)
        Me.ultraGroupBoxOtherSettings.Controls.Add(Me.ultraComboEditorColumn)
        Me.ultraGroupBoxOtherSettings.Controls.Add(Me.ultraLabelSelectColumn)
        Me.ultraGroupBoxOtherSettings.Controls.Add(Me.ultraLabelColumnMergedCellStyle)
        Me.ultraGroupBoxOtherSettings.Controls.Add(Me.ultraLabelColumnMergedCellContentArea)
        Me.ultraGroupBoxOtherSettings.Controls.Add(Me.ultraLabelColumnMergedCellEvaluationType)
        Me.ultraGroupBoxOtherSettings.Controls.Add(Me.ultraButtonColumnMergedCellAppearance)
        resources.ApplyResources(Me.ultraGroupBoxOtherSettings, "ultraGroupBoxOtherSettings")
        Me.ultraGroupBoxOtherSettings.Name = "ultraGroupBoxOtherSettings"
        '
        'ultraComboEditorColumnMergedCellEvaluationType
        '
        Me.ultraComboEditorColumnMergedCellEvaluationType.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        resources.ApplyResources(Me.ultraComboEditorColumnMergedCellEvaluationType, "ultraComboEditorColumnMergedCellEvaluationType")
        Me.ultraComboEditorColumnMergedCellEvaluationType.Name = "ultraComboEditorColumnMergedCellEvaluationType"
        '
        'ultraComboEditorColumnMergedCellContentArea
        '
        Me.ultraComboEditorColumnMergedCellContentArea.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        resources.ApplyResources(Me.ultraComboEditorColumnMergedCellContentArea, "ultraComboEditorColumnMergedCellContentArea")
        Me.ultraComboEditorColumnMergedCellContentArea.Name = "ultraComboEditorColumnMergedCellContentArea"
        '
        'ultraComboEditorColumnMergedCellStyle
        '
        Me.ultraComboEditorColumnMergedCellStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        resources.ApplyResources(Me.ultraComboEditorColumnMergedCellStyle, "ultraComboEditorColumnMergedCellStyle")
        Me.ultraComboEditorColumnMergedCellStyle.Name = "ultraComboEditorColumnMergedCellStyle"
        '
        'ultraComboEditorColumn
        '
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
        'ultraLabelColumnMergedCellStyle
        '
        resources.ApplyResources(Me.ultraLabelColumnMergedCellStyle, "ultraLabelColumnMergedCellStyle")
        Me.ultraLabelColumnMergedCellStyle.Name = "ultraLabelColumnMergedCellStyle"
        '
        'ultraLabelColumnMergedCellContentArea
        '
        resources.ApplyResources(Me.ultraLabelColumnMergedCellContentArea, "ultraLabelColumnMergedCellContentArea")
        Me.ultraLabelColumnMergedCellContentArea.Name = "ultraLabelColumnMergedCellContentArea"
        '
        'ultraLabelColumnMergedCellEvaluationType
        '
        resources.ApplyResources(Me.ultraLabelColumnMergedCellEvaluationType, "ultraLabelColumnMergedCellEvaluationType")
        Me.ultraLabelColumnMergedCellEvaluationType.Name = "ultraLabelColumnMergedCellEvaluationType"
        '
        'ultraButtonColumnMergedCellAppearance
        '
        resources.ApplyResources(Me.ultraButtonColumnMergedCellAppearance, "ultraButtonColumnMergedCellAppearance")
        Me.ultraButtonColumnMergedCellAppearance.Name = "ultraButtonColumnMergedCellAppearance"
        '
        'ultraGroupBoxMergedCellsSettings
        '
        Me.ultraGroupBoxMergedCellsSettings.Controls.Add(Me.ultraButtonOverrideMergedCellAppearance)
        Me.ultraGroupBoxMergedCellsSettings.Controls.Add(Me.ultraLabelOverrideMergedCellStyle)
        Me.ultraGroupBoxMergedCellsSettings.Controls.Add(Me.ultraLabelOverrideMergedCellContentArea)
        Me.ultraGroupBoxMergedCellsSettings.Controls.Add(Me.ultraComboEditorOverrideMergedCellStyle)
        Me.ultraGroupBoxMergedCellsSettings.Controls.Add(Me.ultraComboEditorOverrideMergedCellContentArea)
        resources.ApplyResources(Me.ultraGroupBoxMergedCellsSettings, "ultraGroupBoxMergedCellsSettings")
        Me.ultraGroupBoxMergedCellsSettings.Name = "ultraGroupBoxMergedCellsSettings"
        Me.ultraGroupBoxMergedCellsSettings.UseMnemonic = False
        '
        'ultraButtonOverrideMergedCellAppearance
        '
        resources.ApplyResources(Me.ultraButtonOverrideMergedCellAppearance, "ultraButtonOverrideMergedCellAppearance")
        Me.ultraButtonOverrideMergedCellAppearance.Name = "ultraButtonOverrideMergedCellAppearance"
        '
        'ultraLabelOverrideMergedCellStyle
        '
        resources.ApplyResources(Me.ultraLabelOverrideMergedCellStyle, "ultraLabelOverrideMergedCellStyle")
        Me.ultraLabelOverrideMergedCellStyle.Name = "ultraLabelOverrideMergedCellStyle"
        '
        'ultraLabelOverrideMergedCellContentArea
        '
        resources.ApplyResources(Me.ultraLabelOverrideMergedCellContentArea, "ultraLabelOverrideMergedCellContentArea")
        Me.ultraLabelOverrideMergedCellContentArea.Name = "ultraLabelOverrideMergedCellContentArea"
        '
        'ultraComboEditorOverrideMergedCellStyle
        '
        Me.ultraComboEditorOverrideMergedCellStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        resources.ApplyResources(Me.ultraComboEditorOverrideMergedCellStyle, "ultraComboEditorOverrideMergedCellStyle")
        Me.ultraComboEditorOverrideMergedCellStyle.Name = "ultraComboEditorOverrideMergedCellStyle"
        '
        'ultraComboEditorOverrideMergedCellContentArea
        '
        Me.ultraComboEditorOverrideMergedCellContentArea.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        resources.ApplyResources(Me.ultraComboEditorOverrideMergedCellContentArea, "ultraComboEditorOverrideMergedCellContentArea")
        Me.ultraComboEditorOverrideMergedCellContentArea.Name = "ultraComboEditorOverrideMergedCellContentArea"
        '
        'btnTitle
        '
        resources.ApplyResources(Me.btnTitle, "btnTitle")
        Me.btnTitle.Name = "btnTitle"
        '
        'UltraGrid1
        '
        resources.ApplyResources(Me.UltraGrid1, "UltraGrid1")
        Appearance2.BackColor = System.Drawing.Color.White
        Appearance2.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(61, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.UltraGrid1.DisplayLayout.Appearance = Appearance2
        Me.UltraGrid1.DisplayLayout.InterBandSpacing = 10
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid1.DisplayLayout.Override.CardAreaAppearance = Appearance3
        Appearance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(61, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance4.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(208, Byte), Integer))
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Appearance4, "Appearance4")
        Appearance4.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraGrid1.DisplayLayout.Override.HeaderAppearance = Appearance4
        Appearance5.BorderColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.UltraGrid1.DisplayLayout.Override.RowAppearance = Appearance5
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(61, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance6.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(208, Byte), Integer))
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraGrid1.DisplayLayout.Override.RowSelectorAppearance = Appearance6
        Me.UltraGrid1.DisplayLayout.Override.RowSelectorWidth = 12
        Appearance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(226, Byte), Integer))
        Appearance7.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(254, Byte), Integer))
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.ForeColor = System.Drawing.Color.Black
        Me.UltraGrid1.DisplayLayout.Override.SelectedRowAppearance = Appearance7
        Me.UltraGrid1.DisplayLayout.RowConnectorColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.UltraGrid1.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.UltraGrid1.Name = "UltraGrid1"
        '
        'frmMergedCells
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.UltraGrid1)
        Me.Name = "frmMergedCells"
        Me.Panel1.ResumeLayout(False)
        CType(Me.ultraGroupBoxOtherSettings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBoxOtherSettings.ResumeLayout(False)
        Me.ultraGroupBoxOtherSettings.PerformLayout()
        CType(Me.ultraComboEditorColumnMergedCellEvaluationType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraComboEditorColumnMergedCellContentArea, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraComboEditorColumnMergedCellStyle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraComboEditorColumn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraGroupBoxMergedCellsSettings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBoxMergedCellsSettings.ResumeLayout(False)
        Me.ultraGroupBoxMergedCellsSettings.PerformLayout()
        CType(Me.ultraComboEditorOverrideMergedCellStyle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraComboEditorOverrideMergedCellContentArea, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
