' Feeds the sample form's explorer bar synthetic mouse presses and checks that a group header
' collapses and reopens its group. The test shows the form and pumps messages so layout settles.
' It then records where the group below starts and compares that position after each press.
Imports System.Reflection
Imports Infragistics.Samples
Imports Infragistics.Win.UltraWinExplorerBar
Imports Xunit

Public Class ExplorerBarStyleTests

    <Fact>
    Public Sub ClickingAHeader_CollapsesItsGroup_AndExpandsItAgain()
        Dim form As New SampleForm()
        Try
            form.Show()
            Application.DoEvents()
            Dim bar = DirectCast(form.Controls.Find("ultraExplorerBar1", True).Single(), UltraExplorerBar)
            Dim carbs = bar.Groups("Carbs").Container, protein = bar.Groups("Protein").Container
            Dim proteinTop = protein.Top
            ' The press lands 5 pixels above the Carbs container, inside its header. After it the
            ' Protein container sits 60 pixels higher, and an identical second press puts it back.
            Dim header As New MouseEventArgs(MouseButtons.Left, 1, 20, carbs.Top - 5, 0)
            ' OnMouseDown is protected on Control, so reflection calls it to hand the bar a press
            ' without a real mouse.
            GetType(Control).GetMethod("OnMouseDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(bar, {header})
            Assert.False(carbs.Visible)
            Assert.Equal(proteinTop - 60, protein.Top)
            GetType(Control).GetMethod("OnMouseDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(bar, {header})
            Assert.True(carbs.Visible)
            Assert.Equal(proteinTop, protein.Top)
        Finally
            form.Close()
        End Try
    End Sub

End Class
