' Tests the sample form that shows employees as tiles in a live tile view and peeks one in a
' popup. Run shows a fresh form and passes it and its tile view to a check, and the other test
' classes of this folder reuse Run and Find. ClickTile fakes a click by invoking the form's
' private MouseUp handler at a tile's centre. The tests then read the popup's caption, content and
' exclusion rectangle, or they drive the side panel's combo, numeric and check editors and see the
' popup or the employee row follow.
Imports System.Reflection
Imports Infragistics.Samples
Imports Infragistics.Win.Misc
Imports Infragistics.Win.Peek
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinLiveTileView
Imports Xunit

Public Class SamplesFormTests

    Friend Shared Sub Run(ByVal check As Action(Of SamplesForm, UltraLiveTileView))
        Dim form As New SamplesForm()
        Try
            form.Show()
            ' The tile view is looked up by name before the check runs, so a renamed view fails
            ' here for every test.
            check(form, Find(Of UltraLiveTileView)(form, "ultraLiveTileView1"))
        Finally
            ' The popup is closed before the form in Finally, so a check that throws still leaves
            ' nothing open.
            form.UltraPeekPopup1.Close()
            form.Close()
        End Try
    End Sub

    Friend Shared Function Find(Of T As Control)(ByVal root As Control, ByVal name As String) As T
        ' The True argument searches all descendants. Single throws when no control or more than
        ' one control has the name, and DirectCast throws when the type differs.
        Return DirectCast(root.Controls.Find(name, True).Single(), T)
    End Function

    ' Releases the mouse over the tile at the index, as a click on it does.
    Private Shared Sub ClickTile(ByVal form As SamplesForm, ByVal view As UltraLiveTileView, ByVal index As Integer)
        ' The index picks a child of the view's UI element, and its Rect is in the view's client
        ' coordinates.
        Dim tile = view.UIElement.ChildElements(index).Rect
        ' Integer division gives the centre. For example, a rect at (10, 20) of size 101×51 gives
        ' (60, 45).
        Dim at = New Point(tile.Left + tile.Width \ 2, tile.Top + tile.Height \ 2)
        ' Unlike PeekPopupTests, this does not move Cursor.Position, so only the event args carry
        ' the point.
        GetType(SamplesForm).GetMethod("UltraLiveTileView1_MouseUp", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, New Object() {view, New MouseEventArgs(MouseButtons.Left, 1, at.X, at.Y, 0)})
    End Sub

    <Fact>
    Public Sub Load_MakesATileForEachEmployee()
        Run(Sub(form, view)
                Dim tiles = view.Groups("Contacts").Tiles.Cast(Of StaticTile)().ToArray()
                ' Six tiles are expected in the Contacts group.
                Assert.Equal(6, tiles.Length)
                ' A tile's text is last name first, while the popup's caption puts the first name
                ' first.
                Assert.Equal("Bennett, Laura", tiles(0).DefaultView.Text)
                Assert.NotNull(tiles(0).DefaultView.Image.AllResolutions.Image)
                ' These are the defaults: beside-the-tile positioning and a delay of 5000 ms.
                Assert.Equal("Beside the tile", Find(Of UltraComboEditor)(form, "cbePositioning").Text)
                Assert.Equal(5000, form.UltraPeekPopup1.AutoHideDelay)
            End Sub)
    End Sub

    <Fact>
    Public Sub ClickingATile_PeeksItsEmployeeBesideTheTile()
        Run(Sub(form, view)
                ' Index 3 is the fourth tile.
                ClickTile(form, view, 3)
                Assert.True(form.UltraPeekPopup1.IsDisplayed)
                Assert.Equal("Daniel Okafor", form.UltraPeekPopup1.Caption)
                Dim employee = DirectCast(form.UltraPeekPopup1.Content, EmployeeControl)
                Assert.Equal("Sales Representative", Find(Of UltraLabel)(employee, "lblTitle").Text)
                Assert.Equal("Phone#: (206) 555-0104", Find(Of UltraLabel)(employee, "lblPhone").Text)
                ' With the default positioning, the excluded area is exactly that tile's rectangle
                ' in screen coordinates.
                Assert.Equal(view.RectangleToScreen(view.UIElement.ChildElements(3).Rect), form.UltraPeekPopup1.ExclusionRect)
                ' A mouse down on the view closes the popup.
                GetType(SamplesForm).GetMethod("UltraLiveTileView1_MouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, New Object() {view, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)})
                Assert.False(form.UltraPeekPopup1.IsDisplayed)
            End Sub)
    End Sub

    <Fact>
    Public Sub ThePeeksDetails_AreWideEnoughForTheirText()
        Run(Sub(form, view)
                ClickTile(form, view, 3)
                ' Lets the popup's content lay out before its label widths are read.
                Application.DoEvents()
                Dim employee = DirectCast(form.UltraPeekPopup1.Content, EmployeeControl)
                For Each name In {"lblTitle", "lblHireDate", "lblCity", "lblPostalCode", "lblPhone", "lblExtension"}
                    Dim label = Find(Of UltraLabel)(employee, name)
                    ' The text as drawn: in the label's appearance font.
                    Using font As New Font(label.Font.FontFamily, label.Appearance.FontData.SizeInPoints)
                        ' On failure, the message names the label and gives its width and text.
                        Assert.True(label.Width >= TextRenderer.MeasureText(label.Text, font).Width, name & ": " & label.Width & " wide for " & label.Text)
                    End Using
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub PeekLocationAndPositioning_AreUsedByTheNextPeek()
        Run(Sub(form, view)
                Find(Of UltraComboEditor)(form, "cbePeekLocation").Value = PeekLocation.RightOfItem
                ' The location reaches the popup as soon as the combo changes, before any peek.
                Assert.Equal(PeekLocation.RightOfItem, form.UltraPeekPopup1.PeekLocation)
                ' Index 0 makes the next peek exclude only a zero-size rectangle at the pointer,
                ' not the tile.
                Find(Of UltraComboEditor)(form, "cbePositioning").SelectedIndex = 0
                ClickTile(form, view, 0)
                Assert.Equal("Laura Bennett", form.UltraPeekPopup1.Caption)
                ' Because ClickTile leaves the pointer alone, this compares against wherever the
                ' pointer already is.
                Assert.Equal(New Rectangle(Cursor.Position, Size.Empty), form.UltraPeekPopup1.ExclusionRect)
            End Sub)
    End Sub

    <Fact>
    Public Sub NumericEditors_SetTheDelayAndMargins()
        Run(Sub(form, view)
                Find(Of UltraNumericEditor)(form, "nmeAutoHideDelay").Value = 1500
                Find(Of UltraNumericEditor)(form, "nmeCaptionMargin").Value = 6
                Find(Of UltraNumericEditor)(form, "nmeContentMargin").Value = 3
                Assert.Equal(1500, form.UltraPeekPopup1.AutoHideDelay)
                ' The margins are nullable, hence .Value, and one number becomes an equal Padding
                ' on all four sides.
                Assert.Equal(New Padding(6), form.UltraPeekPopup1.CaptionMargin.Value)
                Assert.Equal(New Padding(3), form.UltraPeekPopup1.ContentMargin.Value)
            End Sub)
    End Sub

    <Fact>
    Public Sub Notes_AreWrittenBackOnlyWhileEditingIsChecked()
        Run(Sub(form, view)
                ClickTile(form, view, 1)
                Dim employee = DirectCast(form.UltraPeekPopup1.Content, EmployeeControl)
                Dim notes = Find(Of UltraTextEditor)(employee, "tbNotes")
                ' While editing is unchecked, a change to the notes box leaves the row's Notes
                ' unchanged.
                notes.Text = "not kept"
                Assert.Equal("Looks after the larger accounts.", employee.EmployeeRow("Notes"))
                ' Checking the box makes the notes writable, and from then on each text change is
                ' written to the row.
                Find(Of UltraCheckEditor)(employee, "cbEditNotes").Checked = True
                Assert.False(notes.ReadOnly)
                notes.Text = "Call back on Monday."
                Assert.Equal("Call back on Monday.", employee.EmployeeRow("Notes"))
            End Sub)
    End Sub

End Class
