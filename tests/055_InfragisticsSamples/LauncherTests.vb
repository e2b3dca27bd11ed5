Imports Infragistics.Samples
Imports Xunit

Public Class LauncherTests

    <Fact>
    Public Sub EachButton_OpensItsPiece()
        Dim launcherForm As Form = Launcher.CreateLauncher()
        Dim previous As String = Environment.CurrentDirectory
        Try
            ' The menu control reads ..\Images\IG_Icon.ico from the working folder: the sample's exe folder.
            Environment.CurrentDirectory = ExeFolder()
            launcherForm.Show()
            Dim buttons = launcherForm.Controls(0).Controls
            Assert.Equal(10, buttons.Count)
            ' ErrorDialogWindow opens as a dialog: answered with OK, it closes and is disposed.
            AddHandler Application.Idle, AddressOf AnswerErrorDialog
            For Each button As Button In buttons
                Dim before As Integer = launcherForm.OwnedForms.Length
                button.PerformClick()
                Application.DoEvents()
                Assert.Equal(If(button.Name = "ErrorDialogWindow", before, before + 1), launcherForm.OwnedForms.Length)
            Next
            ' The document forms open inside 287's MainForm (their names are also 287's: these are this part's).
            Dim document As Form = launcherForm.OwnedForms(1).MdiChildren.Single(Function(f) f.GetType().Name = "RTFDocumentForm")
            Assert.Equal("055_InfragisticsSamples", document.GetType().Assembly.GetName().Name)
        Finally
            RemoveHandler Application.Idle, AddressOf AnswerErrorDialog
            For Each owned As Form In launcherForm.OwnedForms
                owned.Close()
            Next
            launcherForm.Close()
            Environment.CurrentDirectory = previous
            ' 287's MainForm (the documents' host) stores its layouts beside the running exe when it closes.
            For Each layout As String In {"ToolbarLayout.dat", "TabbedMdiLayout.dat"}
                IO.File.Delete(IO.Path.Combine(IO.Path.GetDirectoryName(Application.ExecutablePath), layout))
            Next
        End Try
    End Sub

    Private Shared Sub AnswerErrorDialog(sender As Object, e As EventArgs)
        Dim dialog As Form = Application.OpenForms.OfType(Of ErrorDialogWindow)().FirstOrDefault()
        If dialog IsNot Nothing AndAlso dialog.Visible Then Field(Of Button)(dialog, "btnOk").PerformClick()
    End Sub

    Friend Shared Function ExeFolder() As String
        Return IO.Path.GetFullPath(IO.Path.Combine(IO.Path.GetDirectoryName(GetType(Launcher).Assembly.Location), "..", "..", "..", "Samples", "bin", "055_InfragisticsSamples"))
    End Function

End Class
