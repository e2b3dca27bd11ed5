Namespace SamplesExplorer
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDataErrorInfo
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDataErrorInfo))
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ultraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ultraButtonDataErrorRowSelectorAppearance = New Infragistics.Win.Misc.UltraButton()
        Me.ultraButtonDataErrorRowAppearance = New Infragistics.Win.Misc.UltraButton()
        Me.ultraButtonDataErrorCellAppearance = New Infragistics.Win.Misc.UltraButton()
        Me.ultraLabelOverrideMergedCellStyle = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraComboEditorDataErrorSupport = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.btnTitle = New System.Windows.Forms.Button()
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.Panel1.SuspendLayout()
        CType(Me.ultraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBox1.SuspendLayout()
        CType(Me.ultraComboEditorDataErrorSupport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ultraLabel1)
        Me.Panel1.Controls.Add(Me.ultraGroupBox1)
        Me.Panel1.Controls.Add(Me.btnTitle)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'ultraLabel1
        '
        resources.ApplyResources(Me.ultraLabel1, "ultraLabel1")
        Me.ultraLabel1.Name = "ultraLabel1"
        '
        'ultraGroupBox1
        '
        Me.ultraGroupBox1.Controls.Add(Me.ultraButtonDataErrorRowSelectorAppearance)
        Me.ultraGroupBox1.Controls.Add(Me.ultraButtonDataErrorRowAppearance)
        Me.ultraGroupBox1.Controls.Add(Me.ultraButtonDataErrorCellAppearance)
        Me.ultraGroupBox1.Controls.Add(Me.ultraLabelOverrideMergedCellStyle)
        Me.ultraGroupBox1.Controls.Add(Me.ultraComboEditorDataErrorSupport)
        resources.ApplyResources(Me.ultraGroupBox1, "ultraGroupBox1")
        Me.ultraGroupBox1.Name = "ultraGroupBox1"
        Me.ultraGroupBox1.UseMnemonic = False
        '
        'ultraButtonDataErrorRowSelectorAppearance
        '
        resources.ApplyResources(Me.ultraButtonDataErrorRowSelectorAppearance, "ultraButtonDataErrorRowSelectorAppearance")
        Me.ultraButtonDataErrorRowSelectorAppearance.Name = "ultraButtonDataErrorRowSelectorAppearance"
        '
        'ultraButtonDataErrorRowAppearance
        '
        resources.ApplyResources(Me.ultraButtonDataErrorRowAppearance, "ultraButtonDataErrorRowAppearance")
        Me.ultraButtonDataErrorRowAppearance.Name = "ultraButtonDataErrorRowAppearance"
        '
        'ultraButtonDataErrorCellAppearance
        '
        resources.ApplyResources(Me.ultraButtonDataErrorCellAppearance, "ultraButtonDataErrorCellAppearance")
        Me.ultraButtonDataErrorCellAppearance.Name = "ultraButtonDataErrorCellAppearance"
        '
        'ultraLabelOverrideMergedCellStyle
        '
        resources.ApplyResources(Me.ultraLabelOverrideMergedCellStyle, "ultraLabelOverrideMergedCellStyle")
        Me.ultraLabelOverrideMergedCellStyle.Name = "ultraLabelOverrideMergedCellStyle"
        '
        'ultraComboEditorDataErrorSupport
        '
        Me.ultraComboEditorDataErrorSupport.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        resources.ApplyResources(Me.ultraComboEditorDataErrorSupport, "ultraComboEditorDataErrorSupport")
        Me.ultraComboEditorDataErrorSupport.Name = "ultraComboEditorDataErrorSupport"
        '
        'btnTitle
        '
        resources.ApplyResources(Me.btnTitle, "btnTitle")
        Me.btnTitle.Name = "btnTitle"
        '
        'UltraGrid1
        '
        resources.ApplyResources(Me.UltraGrid1, "UltraGrid1")
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.UltraGrid1.DisplayLayout.Appearance = Appearance1
        Me.UltraGrid1.DisplayLayout.InterBandSpacing = 10
        Appearance2.BackColor = System.Drawing.Color.White
        Me.UltraGrid1.DisplayLayout.Override.AddRowAppearance = Appearance2
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid1.DisplayLayout.Override.CardAreaAppearance = Appearance3
        Appearance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(249, Byte), Integer))
        Appearance4.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Appearance4, "Appearance4")
        Appearance4.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraGrid1.DisplayLayout.Override.HeaderAppearance = Appearance4
        Appearance5.BorderColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.UltraGrid1.DisplayLayout.Override.RowAppearance = Appearance5
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(249, Byte), Integer))
        Appearance6.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraGrid1.DisplayLayout.Override.RowSelectorAppearance = Appearance6
        Appearance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance7.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(249, Byte), Integer))
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.ForeColor = System.Drawing.Color.Black
        Me.UltraGrid1.DisplayLayout.Override.SelectedRowAppearance = Appearance7
        Appearance8.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance8.FontData.BoldAsString = resources.GetString("resource.BoldAsString")
        Me.UltraGrid1.DisplayLayout.Override.SummaryFooterAppearance = Appearance8
        Appearance9.BackColor = System.Drawing.Color.White
        Appearance9.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.UltraGrid1.DisplayLayout.Override.SummaryValueAppearance = Appearance9
        Appearance10.BackColor = System.Drawing.Color.White
        Me.UltraGrid1.DisplayLayout.Override.TemplateAddRowAppearance = Appearance10
        Me.UltraGrid1.DisplayLayout.RowConnectorColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.UltraGrid1.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.UltraGrid1.Name = "UltraGrid1"
        '
        'frmDataErrorInfo
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.UltraGrid1)
        Me.Name = "frmDataErrorInfo"
        Me.Panel1.ResumeLayout(False)
        CType(Me.ultraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBox1.ResumeLayout(False)
        Me.ultraGroupBox1.PerformLayout()
        CType(Me.ultraComboEditorDataErrorSupport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ultraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ultraButtonDataErrorRowSelectorAppearance As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ultraButtonDataErrorRowAppearance As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ultraButtonDataErrorCellAppearance As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ultraLabelOverrideMergedCellStyle As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraComboEditorDataErrorSupport As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents btnTitle As System.Windows.Forms.Button
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
End Class
End Namespace
