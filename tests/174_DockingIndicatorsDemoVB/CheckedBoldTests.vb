' Checks the checked item's bold drawing by rendering the Positions bar twice, first with the
' first engineer checked and then with the last. Only the pixel rows that differ between the two
' images are compared. In each image, the half of those rows that holds the checked name must hold
' more dark pixels than in the other image.
Imports System.Drawing
Imports Xunit

' The Positions bar draws its checked item bold, as its designer's checked appearance (BoldAsString "True") sets.
Public Class CheckedBoldTests

    Private Shared Function Draw(ByVal bar As Control) As Bitmap
        ' The bitmap matches the bar's size, and DrawToBitmap renders the whole bar into it.
        Dim bitmap As New Bitmap(bar.Width, bar.Height)
        bar.DrawToBitmap(bitmap, New Rectangle(Point.Empty, bar.Size))
        Return bitmap
    End Function

    ' The dark (text) pixels of the lines from top to bottom.
    Private Shared Function Ink(ByVal bitmap As Bitmap, ByVal top As Integer, ByVal bottom As Integer) As Integer
        Dim count = 0
        For y = top To bottom
            For x = 0 To bitmap.Width - 1
                ' A pixel counts as ink when its brightness is below 0.5; a bold name has thicker
                ' strokes and so more such pixels.
                If bitmap.GetPixel(x, y).GetBrightness() < 0.5 Then count += 1
            Next
        Next
        Return count
    End Function

    <Fact>
    Public Sub CheckingAnEngineer_DrawsThatNameBoldAndThePreviousOnePlain()
        EmployeeViewFormTests.Run(Sub(form)
                                      Dim bar = form.ultraExplorerBar1
                                      Dim engineers = bar.Groups("ENGINEER").Items
                                      ' Run supplies the shown form, so the bar's ENGINEER group
                                      ' is already filled here.
                                      bar.CheckedItem = engineers(0)
                                      Dim first = Draw(bar)
                                      bar.CheckedItem = engineers(engineers.Count - 1)
                                      Dim last = Draw(bar)
                                      ' The lines that differ: the first engineer's name above, the last one's below.
                                      Dim changed = Enumerable.Range(0, bar.Height).Where(Function(y) Enumerable.Range(0, bar.Width).Any(Function(x) first.GetPixel(x, y) <> last.GetPixel(x, y))).ToList()
                                      Assert.NotEmpty(changed)
                                      ' Integer division splits the changed rows in two: for
                                      ' changed rows 40 to 81 the middle is 60, so rows 40 to 60
                                      ' hold the upper name and rows 61 to 81 the lower.
                                      Dim middle = (changed.First() + changed.Last()) \ 2
                                      Assert.True(Ink(first, changed.First(), middle) > Ink(last, changed.First(), middle), "the first engineer, checked, is drawn bold")
                                      Assert.True(Ink(last, middle + 1, changed.Last()) > Ink(first, middle + 1, changed.Last()), "the last engineer, checked, is drawn bold")
                                  End Sub)
    End Sub

End Class
