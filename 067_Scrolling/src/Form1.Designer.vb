<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
    Friend WithEvents ScrollToLastRow As System.Windows.Forms.Button
    Friend WithEvents ScrollToFirstRow As System.Windows.Forms.Button
    Friend WithEvents ScrollUpOneRow As System.Windows.Forms.Button
    Friend WithEvents RetrieveData As System.Windows.Forms.Button
    Friend WithEvents ScrollDownOneRow As System.Windows.Forms.Button

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.RetrieveData = New System.Windows.Forms.Button
        Me.ScrollToLastRow = New System.Windows.Forms.Button
        Me.ScrollToFirstRow = New System.Windows.Forms.Button
        Me.ScrollUpOneRow = New System.Windows.Forms.Button
        Me.ScrollDownOneRow = New System.Windows.Forms.Button
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraGrid1
        '
        Me.UltraGrid1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraGrid1.Location = New System.Drawing.Point(0, 142)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(392, 304)
        Me.UltraGrid1.TabIndex = 0
        Me.UltraGrid1.Text = "UltraGrid1"
        '
        'RetrieveData
        '
        Me.RetrieveData.Location = New System.Drawing.Point(8, 8)
        Me.RetrieveData.Name = "RetrieveData"
        Me.RetrieveData.Size = New System.Drawing.Size(104, 23)
        Me.RetrieveData.TabIndex = 1
        Me.RetrieveData.Text = "Retrieve Data"
        '
        'ScrollToLastRow
        '
        Me.ScrollToLastRow.Location = New System.Drawing.Point(128, 104)
        Me.ScrollToLastRow.Name = "ScrollToLastRow"
        Me.ScrollToLastRow.Size = New System.Drawing.Size(136, 23)
        Me.ScrollToLastRow.TabIndex = 2
        Me.ScrollToLastRow.Text = "Scroll to Last Row"
        '
        'ScrollToFirstRow
        '
        Me.ScrollToFirstRow.Location = New System.Drawing.Point(128, 8)
        Me.ScrollToFirstRow.Name = "ScrollToFirstRow"
        Me.ScrollToFirstRow.Size = New System.Drawing.Size(136, 23)
        Me.ScrollToFirstRow.TabIndex = 3
        Me.ScrollToFirstRow.Text = "Scroll to First Row"
        '
        'ScrollUpOneRow
        '
        Me.ScrollUpOneRow.Location = New System.Drawing.Point(128, 40)
        Me.ScrollUpOneRow.Name = "ScrollUpOneRow"
        Me.ScrollUpOneRow.Size = New System.Drawing.Size(136, 23)
        Me.ScrollUpOneRow.TabIndex = 4
        Me.ScrollUpOneRow.Text = "Scroll Up One Row"
        '
        'ScrollDownOneRow
        '
        Me.ScrollDownOneRow.Location = New System.Drawing.Point(128, 72)
        Me.ScrollDownOneRow.Name = "ScrollDownOneRow"
        Me.ScrollDownOneRow.Size = New System.Drawing.Size(136, 23)
        Me.ScrollDownOneRow.TabIndex = 5
        Me.ScrollDownOneRow.Text = "Scroll Down One Row"
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(392, 446)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.ScrollDownOneRow, Me.ScrollUpOneRow, Me.ScrollToFirstRow, Me.ScrollToLastRow, Me.RetrieveData, Me.UltraGrid1})
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.Text = "UltraGrid Scrolling"
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
