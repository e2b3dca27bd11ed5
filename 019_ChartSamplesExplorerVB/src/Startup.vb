''' <summary>
''' Program entry point that runs a new SamplesExplorerMain in a single-threaded apartment message
''' loop until it closes.
''' </summary>
Public Class Startup

    <STAThread()> Shared Sub Main()
        Application.Run(New SamplesExplorerMain())
    End Sub
End Class
