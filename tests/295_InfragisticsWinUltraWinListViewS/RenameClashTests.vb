Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinListView
Imports Infragistics.Win.UltraWinListView.Samples
Imports Infragistics.Win.UltraWinTree
Imports Xunit

' Renaming a folder to a name that exists there is refused with a
' message that says the name already exists, naming it (not that the name is invalid).
Public Class RenameClashTests
    Implements IDisposable

    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), "hj295_" & Guid.NewGuid().ToString("N"))
    Private ReadOnly form As New frmMain()

    Public Sub New()
        Directory.CreateDirectory(Path.Combine(folder, "sub1"))
        Directory.CreateDirectory(Path.Combine(folder, "sub2"))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Closing during an edit commits it, which may show the clash message again.
        BoxesShownBy(AddressOf form.Close)
        Directory.Delete(folder, True)
    End Sub

    Private Shared Sub Raise(control As Object, method As String, e As EventArgs)
        control.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(control, {e})
    End Sub

    ' Runs the action, answering each box it shows with its first button; returns each box's title and text.
    Private Shared Function BoxesShownBy(action As Action) As List(Of String)
        Dim shown As New List(Of String)
        Dim answer As EventHandler = Sub(s, e)
                                         Dim box = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm" AndAlso f.Visible)
                                         If box Is Nothing Then Return
                                         shown.Add(box.Text & "|" & CStr(box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(box)))
                                         box.Controls.OfType(Of Button)().First().PerformClick()
                                     End Sub
        AddHandler Application.Idle, answer
        Try
            action()
        Finally
            RemoveHandler Application.Idle, answer
        End Try
        Return shown
    End Function

    <Fact>
    Public Sub RenamingAFolderToAnExistingName_SaysTheNameAlreadyExists()
        ' The start warning is answered Yes; the test folder is opened as a click on its node does.
        BoxesShownBy(Sub()
                         form.Show()
                         Application.DoEvents()
                     End Sub)
        Dim computer = form.tvwFolders.Nodes("Desktop").Nodes("MyComputer")
        computer.Selected = True
        Dim node As UltraTreeNode = computer.Nodes.Add(folder, Path.GetFileName(folder))
        node.Tag = New DirectoryInfo(folder)
        form.unbFolders.FromFullPath(computer.FullPath).Locations.Add(folder, Path.GetFileName(folder)).Tag = node
        node.Selected = True

        ' A click on sub2 makes it active, a second click edits its name; sub1 is typed and Enter pressed.
        Dim item = form.lvwFiles.Items.Cast(Of UltraListViewItem)().Single(Function(i) i.Text = "sub2")
        Dim row = item.UIElement.Rect
        Dim click As New MouseEventArgs(MouseButtons.Left, 1, row.X + 30, row.Y + row.Height \ 2, 0)
        Raise(form.lvwFiles, "OnMouseDown", click)
        Raise(form.lvwFiles, "OnMouseDown", click)
        ' The edit begins once the double-click time passes with no second click.
        Dim endAt = DateTime.Now.AddSeconds(10)
        While Not form.lvwFiles.Controls.OfType(Of TextBox)().Any() AndAlso DateTime.Now < endAt
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
        Dim box = form.lvwFiles.Controls.OfType(Of TextBox)().Single()
        box.Text = "sub1"
        Dim shown = BoxesShownBy(Sub() Raise(box, "OnKeyDown", New KeyEventArgs(Keys.Enter)))

        Assert.Equal({"The name already exists|Cannot rename to ""sub1"": a file or folder with that name already exists here."}, shown)
        Assert.True(Directory.Exists(Path.Combine(folder, "sub2")))
        Assert.Equal("sub2", item.Text)

        ' The item stays in edit mode; a new name is taken.
        box.Text = "sub3"
        Raise(box, "OnKeyDown", New KeyEventArgs(Keys.Enter))
        Assert.True(Directory.Exists(Path.Combine(folder, "sub3")))
        Assert.Equal("sub3", item.Text)
    End Sub

End Class
