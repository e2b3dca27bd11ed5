Namespace DocumentExporterGallery.Infragistics.Guidance.Documents
Friend Class Program

#Region "Private Constructor"
    ''' <summary>
    ''' Prevents a default instance of the Program class from being created.
    ''' </summary>
	Private Sub New()

	End Sub
#End Region	' Private Constructor

#Region "Main"
	''' <summary>
	''' The main entry point for the application.
	''' </summary>
	<STAThread> _
	Public Shared Sub Main()
		' Both calls must come before the first window is created;
		' SetCompatibleTextRenderingDefault throws once one exists.
		Application.EnableVisualStyles()
		Application.SetCompatibleTextRenderingDefault(False)
		Application.Run(New Main())
	End Sub
#End Region	' Main
End Class
End Namespace
