' Shows the sample form, reads the grid and the BirthRate option set through non-public
' properties, and checks that setting Left and then Right raises the grid's Invalidated event
' before the setter returns.
Imports System.Reflection
Imports Infragistics.Samples
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Xunit

Public Class FixedHeaderChoiceTests

    ' Each Left/Right/Default choice redraws the grid at once.
    <Fact>
    Public Sub FixedChoice_RedrawsTheGridAtOnce()
        Dim form As New SampleForm()
        Try
            form.Show()
            Application.DoEvents()
            Dim flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic
            Dim grid As UltraGrid = DirectCast(form.GetType().GetProperty("ultraGrid1", flags).GetValue(form, Nothing), UltraGrid)
            Dim options As UltraOptionSet = DirectCast(form.GetType().GetProperty("optionBirthRate", flags).GetValue(form, Nothing), UltraOptionSet)
            For Each choice As String In {"Left", "Right"}
                Dim redrawn As Boolean = False
                ' A new handler is added on each pass and never removed, but each one captures its
                ' own redrawn flag, so the Left pass cannot satisfy the Right one.
                AddHandler grid.Invalidated, Sub(s, e) redrawn = True
                options.Value = choice
                Assert.True(redrawn, choice)
            Next
        Finally
            form.Close()
        End Try
    End Sub

End Class
