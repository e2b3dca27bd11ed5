Imports RealTimeUpdating.RealTimeUpdating
Imports Xunit

' The form's OnLoad sets the start selections and then hands on to the base, so showing the form raises its
' Load event and a handler hooked to it runs.
Public Class LoadTests

    <Fact>
    Public Sub Show_RaisesLoad()
        Using form As New Form1()
            Dim loaded As Boolean = False
            AddHandler form.Load, Sub(sender, e) loaded = True
            form.Show()
            Application.DoEvents()
            Assert.True(loaded)
            Assert.Equal(2, form.coMilesInRace.SelectedIndex)
            form.Close()
        End Using
    End Sub

End Class
