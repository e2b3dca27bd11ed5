<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SliceBox
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.uLabSpending = New Infragistics.Win.Misc.UltraLabel()
        Me.uLabBudget = New Infragistics.Win.Misc.UltraLabel()
        Me.uGBSlice = New Infragistics.Win.Misc.UltraGroupBox()
        CType(Me.uGBSlice, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uGBSlice.SuspendLayout()
        Me.SuspendLayout()
        '
        'uLabSpending
        '
        Me.uLabSpending.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uLabSpending.Location = New System.Drawing.Point(94, 19)
        Me.uLabSpending.Name = "uLabSpending"
        Me.uLabSpending.Size = New System.Drawing.Size(100, 23)
        Me.uLabSpending.TabIndex = 2
        Me.uLabSpending.Text = "Spending: 00"
        '
        'uLabBudget
        '
        Me.uLabBudget.Location = New System.Drawing.Point(6, 19)
        Me.uLabBudget.Name = "uLabBudget"
        Me.uLabBudget.Size = New System.Drawing.Size(82, 23)
        Me.uLabBudget.TabIndex = 1
        Me.uLabBudget.Text = "Budget: 00"
        '
        'uGBSlice
        '
        Me.uGBSlice.Controls.Add(Me.uLabSpending)
        Me.uGBSlice.Controls.Add(Me.uLabBudget)
        Me.uGBSlice.Dock = System.Windows.Forms.DockStyle.Fill
        Appearance1.FontData.BoldAsString = "True"
        Me.uGBSlice.HeaderAppearance = Appearance1
        Me.uGBSlice.Location = New System.Drawing.Point(0, 0)
        Me.uGBSlice.Name = "uGBSlice"
        Me.uGBSlice.Size = New System.Drawing.Size(200, 50)
        Me.uGBSlice.TabIndex = 4
        Me.uGBSlice.Text = "Slice"
        '
        'SliceBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.uGBSlice)
        Me.Name = "SliceBox"
        Me.Size = New System.Drawing.Size(200, 50)
        CType(Me.uGBSlice, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uGBSlice.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Private WithEvents uLabSpending As Infragistics.Win.Misc.UltraLabel
    Private WithEvents uLabBudget As Infragistics.Win.Misc.UltraLabel
    Private WithEvents uGBSlice As Infragistics.Win.Misc.UltraGroupBox
End Class
