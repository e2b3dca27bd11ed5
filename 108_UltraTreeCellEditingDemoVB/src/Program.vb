''' <summary>
''' The start of the sample: the cell editing form.
''' </summary>
Friend Module Program

    <STAThread()> _
    Public Sub Main()
        Application.EnableVisualStyles()
        Application.Run(CreateForm())
    End Sub

    Friend Function CreateForm() As Form
        Return New CellEditingForm()
    End Function

End Module
