''' <summary>
''' The part holds no form of its own: the start shows an UltraTree beside a property grid that
''' lists the tree's cell-editing settings through UltraTreeNAS2005Vol3Properties.
''' </summary>
Friend Module Program

    <STAThread()> _
    Public Sub Main()
        Application.EnableVisualStyles()
        Application.Run(CreateForm())
    End Sub

    Friend Function CreateForm() As Form
        Dim form As New Form()
        form.Text = "UltraTree Cell Editing"
        form.ClientSize = New Size(700, 450)
        Dim tree As New Infragistics.Win.UltraWinTree.UltraTree()
        tree.Dock = DockStyle.Fill
        Dim grid As New PropertyGrid()
        grid.Dock = DockStyle.Right
        grid.Width = 350
        grid.SelectedObject = New UltraTreeNAS2005Vol3Properties(tree)
        form.Controls.Add(tree)
        form.Controls.Add(grid)
        Return form
    End Function

End Module
