Namespace SamplesExplorer
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRotatedHeaders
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRotatedHeaders))
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Me.btnTitle = New System.Windows.Forms.Button()
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.splitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.groupBox3 = New System.Windows.Forms.GroupBox()
        Me.cbColumnVertical = New System.Windows.Forms.CheckBox()
        Me.nudColumnAngle = New System.Windows.Forms.NumericUpDown()
        Me.label3 = New System.Windows.Forms.Label()
        Me.groupBox2 = New System.Windows.Forms.GroupBox()
        Me.cbGroupVertical = New System.Windows.Forms.CheckBox()
        Me.nudGroupAngle = New System.Windows.Forms.NumericUpDown()
        Me.label2 = New System.Windows.Forms.Label()
        Me.groupBox1 = New System.Windows.Forms.GroupBox()
        Me.cbBandVertical = New System.Windows.Forms.CheckBox()
        Me.nudBandAngle = New System.Windows.Forms.NumericUpDown()
        Me.label1 = New System.Windows.Forms.Label()
        Me.ultraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        CType(Me.splitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.splitContainer1.Panel1.SuspendLayout()
        Me.splitContainer1.Panel2.SuspendLayout()
        Me.splitContainer1.SuspendLayout()
        Me.groupBox3.SuspendLayout()
        CType(Me.nudColumnAngle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupBox2.SuspendLayout()
        CType(Me.nudGroupAngle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupBox1.SuspendLayout()
        CType(Me.nudBandAngle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnTitle
        '
        resources.ApplyResources(Me.btnTitle, "btnTitle")
        Me.btnTitle.Name = "btnTitle"
        '
        'lblDescription
        '
        resources.ApplyResources(Me.lblDescription, "lblDescription")
        Me.lblDescription.Name = "lblDescription"
        '
        'splitContainer1
        '
        resources.ApplyResources(Me.splitContainer1, "splitContainer1")
        Me.splitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.splitContainer1.Name = "splitContainer1"
        '
        'splitContainer1.Panel1
        '
        Me.splitContainer1.Panel1.Controls.Add(Me.groupBox3)
        Me.splitContainer1.Panel1.Controls.Add(Me.groupBox2)
        Me.splitContainer1.Panel1.Controls.Add(Me.groupBox1)
        '
        'splitContainer1.Panel2
        '
        Me.splitContainer1.Panel2.Controls.Add(Me.ultraGrid1)
        '
        'groupBox3
        '
        Me.groupBox3.Controls.Add(Me.cbColumnVertical)
        Me.groupBox3.Controls.Add(Me.nudColumnAngle)
        Me.groupBox3.Controls.Add(Me.label3)
        resources.ApplyResources(Me.groupBox3, "groupBox3")
        Me.groupBox3.Name = "groupBox3"
        Me.groupBox3.TabStop = False
        '
        'cbColumnVertical
        '
        resources.ApplyResources(Me.cbColumnVertical, "cbColumnVertical")
        Me.cbColumnVertical.Name = "cbColumnVertical"
        Me.cbColumnVertical.UseVisualStyleBackColor = True
        '
        'nudColumnAngle
        '
        resources.ApplyResources(Me.nudColumnAngle, "nudColumnAngle")
        Me.nudColumnAngle.Maximum = New Decimal(New Integer() {90, 0, 0, 0})
        Me.nudColumnAngle.Minimum = New Decimal(New Integer() {90, 0, 0, -2147483648})
        Me.nudColumnAngle.Name = "nudColumnAngle"
        '
        'label3
        '
        resources.ApplyResources(Me.label3, "label3")
        Me.label3.Name = "label3"
        '
        'groupBox2
        '
        Me.groupBox2.Controls.Add(Me.cbGroupVertical)
        Me.groupBox2.Controls.Add(Me.nudGroupAngle)
        Me.groupBox2.Controls.Add(Me.label2)
        resources.ApplyResources(Me.groupBox2, "groupBox2")
        Me.groupBox2.Name = "groupBox2"
        Me.groupBox2.TabStop = False
        '
        'cbGroupVertical
        '
        resources.ApplyResources(Me.cbGroupVertical, "cbGroupVertical")
        Me.cbGroupVertical.Name = "cbGroupVertical"
        Me.cbGroupVertical.UseVisualStyleBackColor = True
        '
        'nudGroupAngle
        '
        resources.ApplyResources(Me.nudGroupAngle, "nudGroupAngle")
        Me.nudGroupAngle.Maximum = New Decimal(New Integer() {90, 0, 0, 0})
        Me.nudGroupAngle.Minimum = New Decimal(New Integer() {90, 0, 0, -2147483648})
        Me.nudGroupAngle.Name = "nudGroupAngle"
        '
        'label2
        '
        resources.ApplyResources(Me.label2, "label2")
        Me.label2.Name = "label2"
        '
        'groupBox1
        '
        Me.groupBox1.Controls.Add(Me.cbBandVertical)
        Me.groupBox1.Controls.Add(Me.nudBandAngle)
        Me.groupBox1.Controls.Add(Me.label1)
        resources.ApplyResources(Me.groupBox1, "groupBox1")
        Me.groupBox1.Name = "groupBox1"
        Me.groupBox1.TabStop = False
        '
        'cbBandVertical
        '
        resources.ApplyResources(Me.cbBandVertical, "cbBandVertical")
        Me.cbBandVertical.Name = "cbBandVertical"
        Me.cbBandVertical.UseVisualStyleBackColor = True
        '
        'nudBandAngle
        '
        resources.ApplyResources(Me.nudBandAngle, "nudBandAngle")
        Me.nudBandAngle.Maximum = New Decimal(New Integer() {90, 0, 0, 0})
        Me.nudBandAngle.Minimum = New Decimal(New Integer() {90, 0, 0, -2147483648})
        Me.nudBandAngle.Name = "nudBandAngle"
        '
        'label1
        '
        resources.ApplyResources(Me.label1, "label1")
        Me.label1.Name = "label1"
        '
        'ultraGrid1
        '
        UltraGridBand1.HeaderVisible = True
        Me.ultraGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        resources.ApplyResources(Me.ultraGrid1, "ultraGrid1")
        Me.ultraGrid1.Name = "ultraGrid1"
        '
        'frmRotatedHeaders
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.splitContainer1)
        Me.Controls.Add(Me.lblDescription)
        Me.Controls.Add(Me.btnTitle)
        Me.Name = "frmRotatedHeaders"
        Me.splitContainer1.Panel1.ResumeLayout(False)
        Me.splitContainer1.Panel2.ResumeLayout(False)
        CType(Me.splitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.splitContainer1.ResumeLayout(False)
        Me.groupBox3.ResumeLayout(False)
        Me.groupBox3.PerformLayout()
        CType(Me.nudColumnAngle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupBox2.ResumeLayout(False)
        Me.groupBox2.PerformLayout()
        CType(Me.nudGroupAngle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupBox1.ResumeLayout(False)
        Me.groupBox1.PerformLayout()
        CType(Me.nudBandAngle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#Region "Fields"

    Friend WithEvents btnTitle As System.Windows.Forms.Button
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents splitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents ultraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents groupBox1 As GroupBox
    Friend WithEvents label1 As Label
    Friend WithEvents groupBox3 As GroupBox
    Friend WithEvents cbColumnVertical As CheckBox
    Friend WithEvents nudColumnAngle As NumericUpDown
    Friend WithEvents label3 As Label
    Friend WithEvents groupBox2 As GroupBox
    Friend WithEvents cbGroupVertical As CheckBox
    Friend WithEvents nudGroupAngle As NumericUpDown
    Friend WithEvents label2 As Label
    Friend WithEvents cbBandVertical As CheckBox
    Friend WithEvents nudBandAngle As NumericUpDown

#End Region 'Fields
End Class
End Namespace
