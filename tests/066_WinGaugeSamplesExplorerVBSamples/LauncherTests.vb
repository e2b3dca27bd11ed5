Imports WinGaugeSamplesExplorerVB.Samples
Imports Xunit

Public Class LauncherTests

    ' The start lists every sample form; a button opens its form (the preset galleries need the program's own exe, see GaugeSampleTests).
    <Fact>
    Public Sub Launcher_OpensEachSampleFromItsButton()
        Dim launcherForm As New Launcher()
        Try
            launcherForm.Show()
            Dim buttons = launcherForm.Controls(0).Controls.Cast(Of Button)().ToArray()
            Assert.Equal(9, buttons.Length)
            For Each button In buttons.Where(Function(b) Not b.Name.EndsWith("PresetGallery"))
                button.PerformClick()
                Assert.Equal(button.Name, launcherForm.OwnedForms.Last().GetType().Name)
            Next
            Assert.Equal(6, launcherForm.OwnedForms.Length)
        Finally
            launcherForm.Close()
        End Try
    End Sub

End Class
