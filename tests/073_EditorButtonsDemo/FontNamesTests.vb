' Checks the font name editor's owner drawing. One list item, the first whose text contains
' "Mono", is rendered twice into a 200 by 20 bitmap by calling the editor's non-public OnDrawItem
' directly. The first rendering happens while the UseFont state button is checked and the second
' after clicking it off. The test passes when at least one pixel differs between the two bitmaps.
Imports System.Drawing
Imports System.Reflection
Imports EditorButtonsDemo
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

' The font name list draws each name in its own font from the start, as its checked state button
' shows; unticking the button draws the names plain.
Public Class FontNamesTests

    <Fact>
    Public Sub TheListDrawsNamesInTheirOwnFontsAtStart_UntilTheButtonIsUnticked()
        Dim dialog As New MainDialog()
        Try
            dialog.Show()
            Dim editor = dialog.ultraFontNameEditor1
            ' The first drop-down lists the names.
            DirectCast(editor, ComboBox).DroppedDown = True
            DirectCast(editor, ComboBox).DroppedDown = False
            Dim items = DirectCast(editor, ComboBox).Items
            Dim index = Enumerable.Range(0, items.Count).First(Function(i) items(i).ToString().Contains("Mono"))
            Dim draw = Function() As Bitmap
                           Dim bitmap As New Bitmap(200, 20)
                           Using g = Graphics.FromImage(bitmap)
                               Dim e As New DrawItemEventArgs(g, editor.Font, New Rectangle(0, 0, 200, 20), index, DrawItemState.None)
                               GetType(UltraFontNameEditor).GetMethod("OnDrawItem", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(editor, {e})
                           End Using
                           Return bitmap
                       End Function
            Dim useFont = DirectCast(editor.ButtonsLeft("UseFont"), StateEditorButton)
            Assert.True(useFont.Checked)
            Using atStart = draw()
                useFont.PerformClick()
                Assert.False(useFont.Checked)
                Using plain = draw()
                    ' Pixel number p maps to column p Mod 200 and row p \ 200, so p = 201 is the
                    ' pixel at (1, 1).
                    Dim differ = Enumerable.Range(0, 200 * 20).Any(Function(p) atStart.GetPixel(p Mod 200, p \ 200) <> plain.GetPixel(p Mod 200, p \ 200))
                    Assert.True(differ, "the name is drawn alike in its own font and plain")
                End Using
            End Using
        Finally
            dialog.Close()
        End Try
    End Sub

End Class
