Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not (components Is Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents TopRow As System.Windows.Forms.Button
    Friend WithEvents NextRow As System.Windows.Forms.Button
    Friend WithEvents PreviousRow As System.Windows.Forms.Button
    Friend WithEvents LastRow As System.Windows.Forms.Button
    Friend WithEvents FirstCell As System.Windows.Forms.Button
    Friend WithEvents NextCell As System.Windows.Forms.Button
    Friend WithEvents PreviousCell As System.Windows.Forms.Button
    Friend WithEvents LastCell As System.Windows.Forms.Button
    Friend WithEvents CellUp As System.Windows.Forms.Button
    Friend WithEvents CellDown As System.Windows.Forms.Button

    'Required method for Designer support - do not modify
    'the contents of this method with the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.TopRow = New System.Windows.Forms.Button
        Me.NextRow = New System.Windows.Forms.Button
        Me.PreviousRow = New System.Windows.Forms.Button
        Me.LastRow = New System.Windows.Forms.Button
        Me.FirstCell = New System.Windows.Forms.Button
        Me.NextCell = New System.Windows.Forms.Button
        Me.PreviousCell = New System.Windows.Forms.Button
        Me.LastCell = New System.Windows.Forms.Button
        Me.CellUp = New System.Windows.Forms.Button
        Me.CellDown = New System.Windows.Forms.Button
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraGrid1
        '
        Me.UltraGrid1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraGrid1.Location = New System.Drawing.Point(0, 142)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(440, 320)
        Me.UltraGrid1.TabIndex = 0
        Me.UltraGrid1.Text = "UltraGrid1"
        '
        'TopRow
        '
        Me.TopRow.Location = New System.Drawing.Point(8, 8)
        Me.TopRow.Name = "TopRow"
        Me.TopRow.Size = New System.Drawing.Size(88, 23)
        Me.TopRow.TabIndex = 1
        Me.TopRow.Text = "Top Row"
        '
        'NextRow
        '
        Me.NextRow.Location = New System.Drawing.Point(8, 40)
        Me.NextRow.Name = "NextRow"
        Me.NextRow.Size = New System.Drawing.Size(88, 23)
        Me.NextRow.TabIndex = 2
        Me.NextRow.Text = "Next Row"
        '
        'PreviousRow
        '
        Me.PreviousRow.Location = New System.Drawing.Point(8, 72)
        Me.PreviousRow.Name = "PreviousRow"
        Me.PreviousRow.Size = New System.Drawing.Size(88, 23)
        Me.PreviousRow.TabIndex = 3
        Me.PreviousRow.Text = "Previous Row"
        '
        'LastRow
        '
        Me.LastRow.Location = New System.Drawing.Point(8, 104)
        Me.LastRow.Name = "LastRow"
        Me.LastRow.Size = New System.Drawing.Size(88, 23)
        Me.LastRow.TabIndex = 4
        Me.LastRow.Text = "Bottom Row"
        '
        'FirstCell
        '
        Me.FirstCell.Location = New System.Drawing.Point(120, 8)
        Me.FirstCell.Name = "FirstCell"
        Me.FirstCell.Size = New System.Drawing.Size(88, 23)
        Me.FirstCell.TabIndex = 5
        Me.FirstCell.Text = "First Cell"
        '
        'NextCell
        '
        Me.NextCell.Location = New System.Drawing.Point(120, 40)
        Me.NextCell.Name = "NextCell"
        Me.NextCell.Size = New System.Drawing.Size(88, 23)
        Me.NextCell.TabIndex = 6
        Me.NextCell.Text = "Next Cell"
        '
        'PreviousCell
        '
        Me.PreviousCell.Location = New System.Drawing.Point(120, 72)
        Me.PreviousCell.Name = "PreviousCell"
        Me.PreviousCell.Size = New System.Drawing.Size(88, 23)
        Me.PreviousCell.TabIndex = 7
        Me.PreviousCell.Text = "Previous Cell"
        '
        'LastCell
        '
        Me.LastCell.Location = New System.Drawing.Point(120, 104)
        Me.LastCell.Name = "LastCell"
        Me.LastCell.Size = New System.Drawing.Size(88, 23)
        Me.LastCell.TabIndex = 8
        Me.LastCell.Text = "Last Cell"
        '
        'CellUp
        '
        Me.CellUp.Location = New System.Drawing.Point(232, 8)
        Me.CellUp.Name = "CellUp"
        Me.CellUp.Size = New System.Drawing.Size(88, 23)
        Me.CellUp.TabIndex = 9
        Me.CellUp.Text = "Cell Up"
        '
        'CellDown
        '
        Me.CellDown.Location = New System.Drawing.Point(232, 40)
        Me.CellDown.Name = "CellDown"
        Me.CellDown.Size = New System.Drawing.Size(88, 23)
        Me.CellDown.TabIndex = 10
        Me.CellDown.Text = "Cell Down"
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(440, 462)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.CellDown, Me.CellUp, Me.LastCell, Me.PreviousCell, Me.NextCell, Me.FirstCell, Me.LastRow, Me.PreviousRow, Me.NextRow, Me.TopRow, Me.UltraGrid1})
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.Text = "Navigating Rows and Cells - Multi Band"
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
