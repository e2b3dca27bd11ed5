Imports System.ComponentModel

Namespace SamplesExplorer
Partial Class frmFixedHeaders
    Inherits System.Windows.Forms.Form

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents groupBoxFixedHeaderBandSettings As System.Windows.Forms.GroupBox
    Friend WithEvents label2 As System.Windows.Forms.Label
    Friend WithEvents comboBoxFixedHeaderIndicator As System.Windows.Forms.ComboBox
    Friend WithEvents ultraColorPicker1 As Infragistics.Win.UltraWinEditors.UltraColorPicker
    Friend WithEvents label3 As System.Windows.Forms.Label
    Friend WithEvents buttonFixedHeaderAppearance As System.Windows.Forms.Button
    Friend WithEvents buttonFixedCellAppearance As System.Windows.Forms.Button
    Friend WithEvents chkFixedHeaders As System.Windows.Forms.CheckBox
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents btnTitle As System.Windows.Forms.Button
    Friend WithEvents groupBoxViewStyle As System.Windows.Forms.GroupBox
    Friend WithEvents comboBoxViewStyle As System.Windows.Forms.ComboBox
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Private components As System.ComponentModel.IContainer

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If

        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As ComponentResourceManager = New ComponentResourceManager(GetType(frmFixedHeaders))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.groupBoxFixedHeaderBandSettings = New System.Windows.Forms.GroupBox()
        Me.label2 = New System.Windows.Forms.Label()
        Me.comboBoxFixedHeaderIndicator = New System.Windows.Forms.ComboBox()
        Me.ultraColorPicker1 = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
        Me.label3 = New System.Windows.Forms.Label()
        Me.buttonFixedHeaderAppearance = New System.Windows.Forms.Button()
        Me.buttonFixedCellAppearance = New System.Windows.Forms.Button()
        Me.chkFixedHeaders = New System.Windows.Forms.CheckBox()
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.btnTitle = New System.Windows.Forms.Button()
        Me.groupBoxViewStyle = New System.Windows.Forms.GroupBox()
        Me.comboBoxViewStyle = New System.Windows.Forms.ComboBox()
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.Panel1.SuspendLayout()
        Me.groupBoxFixedHeaderBandSettings.SuspendLayout()
        CType(Me.ultraColorPicker1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupBoxViewStyle.SuspendLayout()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.groupBoxFixedHeaderBandSettings)
        Me.Panel1.Controls.Add(Me.chkFixedHeaders)
        Me.Panel1.Controls.Add(Me.lblDescription)
        Me.Panel1.Controls.Add(Me.btnTitle)
        Me.Panel1.Controls.Add(Me.groupBoxViewStyle)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'groupBoxFixedHeaderBandSettings
        '
        Me.groupBoxFixedHeaderBandSettings.Controls.Add(Me.label2)
        Me.groupBoxFixedHeaderBandSettings.Controls.Add(Me.comboBoxFixedHeaderIndicator)
        Me.groupBoxFixedHeaderBandSettings.Controls.Add(Me.ultraColorPicker1)
        Me.groupBoxFixedHeaderBandSettings.Controls.Add(Me.label3)
        Me.groupBoxFixedHeaderBandSettings.Controls.Add(Me.buttonFixedHeaderAppearance)
        Me.groupBoxFixedHeaderBandSettings.Controls.Add(Me.buttonFixedCellAppearance)
        resources.ApplyResources(Me.groupBoxFixedHeaderBandSettings, "groupBoxFixedHeaderBandSettings")
        Me.groupBoxFixedHeaderBandSettings.Name = "groupBoxFixedHeaderBandSettings"
        Me.groupBoxFixedHeaderBandSettings.TabStop = False
        '
        'label2
        '
        resources.ApplyResources(Me.label2, "label2")
        Me.label2.Name = "label2"
        '
        'comboBoxFixedHeaderIndicator
        '
        Me.comboBoxFixedHeaderIndicator.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.comboBoxFixedHeaderIndicator, "comboBoxFixedHeaderIndicator")
        Me.comboBoxFixedHeaderIndicator.Name = "comboBoxFixedHeaderIndicator"
        '
        'ultraColorPicker1
        '
        resources.ApplyResources(Me.ultraColorPicker1, "ultraColorPicker1")
        Me.ultraColorPicker1.Name = "ultraColorPicker1"
        '
        'label3
        '
        resources.ApplyResources(Me.label3, "label3")
        Me.label3.Name = "label3"
        '
        'buttonFixedHeaderAppearance
        '
        resources.ApplyResources(Me.buttonFixedHeaderAppearance, "buttonFixedHeaderAppearance")
        Me.buttonFixedHeaderAppearance.Name = "buttonFixedHeaderAppearance"
        '
        'buttonFixedCellAppearance
        '
        resources.ApplyResources(Me.buttonFixedCellAppearance, "buttonFixedCellAppearance")
        Me.buttonFixedCellAppearance.Name = "buttonFixedCellAppearance"
        '
        'chkFixedHeaders
        '
        resources.ApplyResources(Me.chkFixedHeaders, "chkFixedHeaders")
        Me.chkFixedHeaders.Name = "chkFixedHeaders"
        '
        'lblDescription
        '
        resources.ApplyResources(Me.lblDescription, "lblDescription")
        Me.lblDescription.Name = "lblDescription"
        '
        'btnTitle
        '
        resources.ApplyResources(Me.btnTitle, "btnTitle")
        Me.btnTitle.Name = "btnTitle"
        '
        'groupBoxViewStyle
        '
        Me.groupBoxViewStyle.Controls.Add(Me.comboBoxViewStyle)
        resources.ApplyResources(Me.groupBoxViewStyle, "groupBoxViewStyle")
        Me.groupBoxViewStyle.Name = "groupBoxViewStyle"
        Me.groupBoxViewStyle.TabStop = False
        '
        'comboBoxViewStyle
        '
        Me.comboBoxViewStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.comboBoxViewStyle, "comboBoxViewStyle")
        Me.comboBoxViewStyle.Name = "comboBoxViewStyle"
        '
        'UltraGrid1
        '
        resources.ApplyResources(Me.UltraGrid1, "UltraGrid1")
        Me.UltraGrid1.Name = "UltraGrid1"
        '
        'frmFixedHeaders
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.UltraGrid1)
        Me.Name = "frmFixedHeaders"
        Me.Panel1.ResumeLayout(False)
        Me.groupBoxFixedHeaderBandSettings.ResumeLayout(False)
        Me.groupBoxFixedHeaderBandSettings.PerformLayout()
        CType(Me.ultraColorPicker1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupBoxViewStyle.ResumeLayout(False)
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
