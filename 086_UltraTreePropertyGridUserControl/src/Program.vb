''' <summary>
''' The start of the sample: a form hosting the property grid user control, which lists the
''' properties of an UltraTree.
''' </summary>
Module Program

    <STAThread()>
    Sub Main()
        Application.EnableVisualStyles()
        Application.SetCompatibleTextRenderingDefault(False)
        Application.Run(CreateHostForm())
    End Sub

    Friend Function CreateHostForm() As Form
        Dim form As New Form()
        form.Text = "UltraTree Property Grid"
        form.ClientSize = New Size(600, 700)
        Dim propertyGrid As New UltraTreePropertyGrid()
        propertyGrid.Dock = DockStyle.Fill
        form.Controls.Add(propertyGrid)
        propertyGrid.SelectedObject = New Infragistics.Win.UltraWinTree.UltraTree()
        Return form
    End Function

End Module
