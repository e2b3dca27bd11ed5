''' <summary>
''' The start of the sample: a window that hosts the task pane at its left.
''' </summary>
Module Program

    <STAThread()>
    Sub Main()
        Application.EnableVisualStyles()
        Dim host As New Form() With {.Text = "Task Pane", .ClientSize = New Size(640, 420)}
        host.Controls.Add(New igTaskPane() With {.Dock = DockStyle.Left})
        Application.Run(host)
    End Sub

End Module
