' Drops a temp folder holding a single file onto the file list, then checks the group's caption.
' It also renders the list to find the rightmost drawn pixel of the group heading, which must lie
' within the measured bold caption. A count drawn after the caption would push that pixel past the
' limit.
Imports System.IO
Imports System.Reflection
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinListView
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinTree.Samples
Imports Xunit

Public Class GroupHeaderTests

    ' A dropped folder's heading shows the sample's caption (which holds the count) and no count after it.
    <Fact>
    Public Sub DroppedFolder_HeadingShowsOnlyItsCaption()
        ' A unique temp root, deleted with its contents in Finally.
        Dim root = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "ii228-" & Guid.NewGuid().ToString("N")))
        Dim form As New frmMain()
        Try
            form.Show()
            Dim flags = BindingFlags.Instance Or BindingFlags.NonPublic
            ' Here the list field is read only by its underscore-prefixed name.
            Dim list = DirectCast(GetType(frmMain).GetField("_ultraListView1", flags).GetValue(form), UltraListView)
            Dim folder = root.CreateSubdirectory("one")
            File.WriteAllText(Path.Combine(folder.FullName, "one.txt"), "one")
            Dim selected As New SelectedNodesCollection()
            selected.Add(New UltraTreeNode(folder.FullName, "one") With {.Tag = folder})
            Dim data As New DataObject()
            data.SetData(GetType(SelectedNodesCollection), selected)
            GetType(Control).GetMethod("OnDragDrop", flags).Invoke(list, {New DragEventArgs(data, 0, 0, 0, DragDropEffects.Link, DragDropEffects.Link)})
            ' Exactly one group heading element must be among the list's child elements.
            Dim heading = list.UIElement.ChildElements.Cast(Of UIElement)().OfType(Of UltraListViewGroupUIElement)().Single()
            Assert.Equal("one (1 file)", heading.Group.Text)
            ' The heading's text ends where its caption does.
            Using bold As New Font(list.Font, FontStyle.Bold), image As New Bitmap(list.Width, list.Height)
                list.DrawToBitmap(image, New Rectangle(Point.Empty, list.Size))
                ' Samples the background colour 30 px from the list's right edge and 4 px below
                ' the heading's top, a spot expected to hold no text.
                Dim back = image.GetPixel(list.Width - 30, heading.Rect.Y + 4).ToArgb()
                ' Scans the columns from the heading's left edge up to 40 px short of the list's
                ' right edge. It keeps the rightmost column where any pixel, in a band one bold
                ' line high starting 2 px below the heading's top, differs from the background.
                Dim right = Enumerable.Range(heading.Rect.X, list.Width - 40 - heading.Rect.X).Where(Function(x) Enumerable.Range(heading.Rect.Y + 2, bold.Height).Any(Function(y) image.GetPixel(x, y).ToArgb() <> back)).Max()
                ' The last drawn column must lie between 4 px past the heading's left edge and the
                ' bold caption's measured width plus 8 px.
                Assert.InRange(right, heading.Rect.X + 4, heading.Rect.X + 8 + TextRenderer.MeasureText(heading.Group.Text, bold).Width)
            End Using
        Finally
            form.Close()
            root.Delete(True)
        End Try
    End Sub

End Class
