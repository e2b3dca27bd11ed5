Namespace SamplesExplorer
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCustomEdit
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
    Friend WithEvents chkEnableAlphaBlending As System.Windows.Forms.CheckBox
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents btnTitle As System.Windows.Forms.Button
    Friend WithEvents gridCustomEdit As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents dtpDate As SamplesExplorer.extendedDateTimePicker
    Friend WithEvents cboSpaceports As SamplesExplorer.extendedComboBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.chkEnableAlphaBlending = New System.Windows.Forms.CheckBox
        Me.lblDescription = New System.Windows.Forms.Label
        Me.btnTitle = New System.Windows.Forms.Button
        Me.gridCustomEdit = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.dtpDate = New SamplesExplorer.extendedDateTimePicker
        Me.cboSpaceports = New SamplesExplorer.extendedComboBox
        Me.Panel1.SuspendLayout()
        CType(Me.gridCustomEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.chkEnableAlphaBlending, Me.lblDescription, Me.btnTitle})
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(610, 112)
        Me.Panel1.TabIndex = 15
        '
        'chkEnableAlphaBlending
        '
        Me.chkEnableAlphaBlending.Location = New System.Drawing.Point(7, 81)
        Me.chkEnableAlphaBlending.Name = "chkEnableAlphaBlending"
        Me.chkEnableAlphaBlending.TabIndex = 15
        Me.chkEnableAlphaBlending.Text = "AlphaBlending"
        '
        'lblDescription
        '
        Me.lblDescription.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblDescription.Location = New System.Drawing.Point(0, 32)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(610, 42)
        Me.lblDescription.TabIndex = 14
        Me.lblDescription.Text = "This sample demonstrates how to utilize UIElements to obtain the exact position o" & _
            "f cell and place a 3rd party control over the cell. Tab to (or click on) the ETA" & _
            " or ETD columns and you will see a Microsoft DatePicker control positioned over " & _
            "the cell - note, you may still tab or shift-tab from the control to a previous c" & _
            "ell."
        '
        'btnTitle
        '
        Me.btnTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnTitle.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTitle.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTitle.Name = "btnTitle"
        Me.btnTitle.Size = New System.Drawing.Size(610, 32)
        Me.btnTitle.TabIndex = 13
        Me.btnTitle.Text = "Custom Edit Controls"
        Me.btnTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gridCustomEdit
        '
        Me.gridCustomEdit.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.gridCustomEdit.Location = New System.Drawing.Point(5, 167)
        Me.gridCustomEdit.Name = "gridCustomEdit"
        Me.gridCustomEdit.Size = New System.Drawing.Size(609, 247)
        Me.gridCustomEdit.TabIndex = 16
        '
        'dtpDate
        '
        Me.dtpDate.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtpDate.Location = New System.Drawing.Point(401, 125)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.ShowUpDown = True
        Me.dtpDate.Size = New System.Drawing.Size(135, 20)
        Me.dtpDate.TabIndex = 17
        Me.dtpDate.TabStop = False
        '
        'cboSpaceports
        '
        Me.cboSpaceports.Location = New System.Drawing.Point(172, 123)
        Me.cboSpaceports.Name = "cboSpaceports"
        Me.cboSpaceports.Size = New System.Drawing.Size(151, 21)
        Me.cboSpaceports.TabIndex = 18
        Me.cboSpaceports.TabStop = False
        Me.cboSpaceports.Text = "ComboBox1"
        '
        'frmCustomEdit
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(610, 413)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.cboSpaceports, Me.dtpDate, Me.Panel1, Me.gridCustomEdit})
        Me.Name = "frmCustomEdit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CustomEdit"
        Me.Panel1.ResumeLayout(False)
        CType(Me.gridCustomEdit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
