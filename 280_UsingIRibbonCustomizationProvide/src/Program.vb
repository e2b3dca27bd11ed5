Imports Infragistics.Win.UltraWinToolbars

Friend NotInheritable Class Program
    Private Sub New()
    End Sub

    ''' <summary>
    ''' The main entry point for the application.
    ''' </summary>
    <STAThread()> _
    Friend Shared Sub Main()
        'NOTE: the IGLogo file is added the Resources/Images folder of this project. It you plan to replace 
        'the IGLogo16.png file with your own file, please use the same name that the file in the Images
        'folder has, to avoid changing the code

        Dim ds = New GetStyleLibrary()
        Dim style = ds.GetIsl()
        ' The style library is loaded before the main form is constructed, so the form is
        ' built with the style already in place.
        Infragistics.Win.AppStyling.StyleManager.Load(style)

        ' Both calls must come before the first window is created;
        ' SetCompatibleTextRenderingDefault throws once any control exists.
        System.Windows.Forms.Application.EnableVisualStyles()
        System.Windows.Forms.Application.SetCompatibleTextRenderingDefault(False)
        Application.Run(New MainForm())
    End Sub
End Class
