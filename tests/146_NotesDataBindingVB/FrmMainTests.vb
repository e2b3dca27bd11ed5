' Tests the notes form end to end. Each test goes through Run, which builds the form and puts a
' prepared employee DataSet into the form's private cache field by reflection. It then shows the
' form, pumps pending messages and hands the form to the test. Tests drive the owner and view
' option sets, the calendar's active day and selected notes, and the grid's cells. They read
' results back from calendar owners and notes, the week and month views, the header labels and the
' grid's active row. The cache must be filled before Show, so the form finds the test's table when
' it first asks for one.
Imports System.IO
Imports System.Reflection
Imports Infragistics.Win.UltraWinSchedule
Imports Notes_DataBinding_VB
Imports Xunit

Public Class FrmMainTests

    ' The form reads Employees.Xml from the folder above its exe's folder; the test runner's exe lives
    ' elsewhere, so the table is handed to the form's cache the way its getter builds it.
    Private Shared Function Employees() As DataSet
        Dim data As New DataSet()
        data.ReadXml(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Employees.xml"))
        ' Every row gets today's date, so every note lands in today's cell; NoteShownToday and
        ' NotePointToday rely on that to find a note at all.
        data.Tables(0).Columns.Add("Date", GetType(DateTime))
        For Each row As DataRow In data.Tables(0).Rows
            row("Date") = DateTime.Today
        Next
        Return data
    End Function

    ''' <summary>
    ''' Also used by ScrollRowIntoViewTests. GetField returns Nothing if the field name or binding
    ''' flags do not match, and SetValue on Nothing then throws NullReferenceException before the
    ''' form is shown.
    ''' </summary>
    Friend Shared Sub Run(test As Action(Of frmMain))
        Dim form As New frmMain()
        Try
            GetType(frmMain).GetField("_employeesDataSet", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(form, Employees())
            form.Show()
            ' Lets the messages queued by Show run, so the controls are laid out and hit tests and
            ' UI element rectangles are valid when the test reads them.
            Application.DoEvents()
            test(form)
        Finally
            ' Closing in Finally keeps a failed assertion from leaving the form open for the next
            ' test.
            form.Close()
        End Try
    End Sub

    ' The note listed first in today's cell of the week view, read through the view's hit test.
    Private Shared Function NoteShownToday(week As UltraWeekView) As Note
        ' Probes along y = 30 every 20 pixels from x = 5 (5, 25, 45, ...) until the day under the
        ' point is today. It then asks for the note at y = 40 in that column. It returns Nothing
        ' when no probe hits today, or when no note lies there.
        For x = 5 To week.ClientSize.Width Step 20
            If week.GetDayFromPoint(x, 30).Date = DateTime.Today Then Return week.GetNoteFromPoint(x, 40)
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub Load_BindsOwnersAndNotes_ShowsTheWeekViewAndTheFirstOwner()
        ' Five rows give five owners and five notes. Notes(1) is tied both to its owner and to
        ' DataKey "2", the EmployeeID that the grid shows for that owner's row in the click test
        ' below.
        Run(Sub(form)
                Dim calendar = form.ultraCalendarInfo1
                Assert.Equal("Calendar", form.lblHeader1.Text)
                Assert.Equal(5, form.optOwners.Items.Count)
                Assert.Equal("Nancy Davolio", calendar.Owners("Davolio").Name)
                Assert.False(calendar.Owners.UnassignedOwner.Visible)
                Assert.Equal(5, calendar.Notes.Count)
                Assert.Same(calendar.Owners("Fuller"), calendar.Notes(1).Owner)
                Assert.Equal("2", calendar.Notes(1).DataKey)
                Assert.Same(form.ultraWeekView1, form.optControls.Value)
                Assert.True(form.ultraWeekView1.Visible)
                Assert.False(form.ultraMonthViewSingle1.Visible)
                Assert.Equal("Davolio", form.ultraWeekView1.ActiveOwner.Key)
                Assert.Equal("Nancy Davolio - " & DateTime.Today.ToLongDateString(), form.lblHeader2.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub GridLayout_ShowsOnlyTheFiveColumns_WithMultiLineNotes()
        ' Title is the only column checked as hidden. Notes gets width 300 and multiline cells,
        ' and rows are at least 50 pixels high so several note lines fit.
        Run(Sub(form)
                Dim band = form.grdData.DisplayLayout.Bands(0)
                Assert.Equal(5, form.grdData.Rows.Count)
                Assert.True(band.Columns("Title").Hidden)
                For Each key In New String() {"EmployeeID", "LastName", "FirstName", "Notes", "Date"}
                    Assert.False(band.Columns(key).Hidden)
                Next
                Assert.Equal(300, band.Columns("Notes").Width)
                Assert.Equal(Infragistics.Win.DefaultableBoolean.True, band.Columns("Notes").CellMultiLine)
                Assert.Equal(50, form.grdData.DisplayLayout.Override.MinRowHeight)
            End Sub)
    End Sub

    <Fact>
    Public Sub ChoosingTheMonthView_ShowsItAndHidesTheWeekView()
        Run(Sub(form)
                ' Setting the option's Value swaps the visible view; switching back checks the
                ' swap works in both directions, not just once.
                form.optControls.Value = form.ultraMonthViewSingle1
                Assert.True(form.ultraMonthViewSingle1.Visible)
                Assert.Equal(DockStyle.Fill, form.ultraMonthViewSingle1.Dock)
                Assert.False(form.ultraWeekView1.Visible)

                form.optControls.Value = form.ultraWeekView1
                Assert.True(form.ultraWeekView1.Visible)
                Assert.False(form.ultraMonthViewSingle1.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub ChoosingAnOwner_ShowsOnlyThatOwner_InBothViewsAndTheHeader()
        Run(Sub(form)
                Dim calendar = form.ultraCalendarInfo1
                Dim fuller = calendar.Owners("Fuller")
                ' Picking an owner hides the others, makes it the active owner of both views, and
                ' leaves today's cell showing that owner's note.
                form.optOwners.Value = fuller
                Assert.True(fuller.Visible)
                Assert.False(calendar.Owners("Davolio").Visible)
                Assert.Same(fuller, form.ultraWeekView1.ActiveOwner)
                Assert.Same(fuller, form.ultraMonthViewSingle1.ActiveOwner)
                Assert.Same(fuller, NoteShownToday(form.ultraWeekView1).Owner)
                Assert.Equal("Andrew Fuller - " & DateTime.Today.ToLongDateString(), form.lblHeader2.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub ChoosingAnOwner_UsesTheActiveDayInTheHeader()
        Run(Sub(form)
                Dim calendar = form.ultraCalendarInfo1
                ' A Note built on a date is used only to get a Day object for it. The day differs
                ' from today, so the header can show it only by reading the calendar's active day.
                Dim day = New Note(New DateTime(2024, 3, 5), "").Day
                calendar.ActiveDay = day
                form.optOwners.Value = calendar.Owners("Leverling")
                Assert.Equal("Janet Leverling - " & day.Date.ToLongDateString(), form.lblHeader2.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub ActivatingADay_PutsTheActiveOwnerAndTheDayInTheHeader()
        Run(Sub(form)
                form.optOwners.Value = form.ultraCalendarInfo1.Owners("Peacock")
                ' Two days ahead differs from today, so the header text must follow the active day
                ' change made after the owner pick.
                form.ultraCalendarInfo1.ActiveDay = New Note(DateTime.Today.AddDays(2), "").Day
                Assert.Equal("Margaret Peacock - " & DateTime.Today.AddDays(2).ToLongDateString(), form.lblHeader2.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub SelectingOneNote_ActivatesAndSelectsItsEmployeeRow()
        Run(Sub(form)
                Dim calendar = form.ultraCalendarInfo1
                ' Notes(2) alone selected makes the grid row with EmployeeID "3" both active and
                ' selected.
                calendar.SelectedNotes.Add(calendar.Notes(2))
                Assert.Equal("3", form.grdData.ActiveRow.Cells("EmployeeID").Value)
                Assert.True(form.grdData.ActiveRow.Selected)
            End Sub)
    End Sub

    <Fact>
    Public Sub SelectingASecondNote_LeavesTheGridAlone()
        Run(Sub(form)
                Dim calendar = form.ultraCalendarInfo1
                calendar.SelectedNotes.Add(calendar.Notes(2))
                ' A second selected note leaves the active row on the first note's row; only a
                ' single selection moves the grid.
                calendar.SelectedNotes.Add(calendar.Notes(4))
                Assert.Equal("3", form.grdData.ActiveRow.Cells("EmployeeID").Value)
            End Sub)
    End Sub

    ' The point of the first note line in today's cell of the week view.
    Private Shared Function NotePointToday(week As UltraWeekView) As Drawing.Point
        ' Same probe as NoteShownToday, but it returns the point; Point.Empty (0, 0) means no
        ' probe hit today.
        For x = 5 To week.ClientSize.Width Step 20
            If week.GetDayFromPoint(x, 30).Date = DateTime.Today Then Return New Drawing.Point(x, 40)
        Next
        Return Drawing.Point.Empty
    End Function

    <Fact>
    Public Sub ClickingANoteInTheWeekView_SelectsItsEmployeeRow()
        Run(Sub(form)
                form.optOwners.Value = form.ultraCalendarInfo1.Owners("Fuller")
                Dim at = NotePointToday(form.ultraWeekView1)
                ' OnMouseDown is Protected, so it is invoked by reflection with a single
                ' left-button press at the note's point.
                GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form.ultraWeekView1, New Object() {New MouseEventArgs(MouseButtons.Left, 1, at.X, at.Y, 0)})
                Assert.Equal(1, form.ultraCalendarInfo1.SelectedNotes.Count)
                Assert.Equal("2", form.grdData.ActiveRow.Cells("EmployeeID").Value)
                Assert.True(form.grdData.ActiveRow.Selected)
            End Sub)
    End Sub

    <Fact>
    Public Sub EditingANotesCell_ShowsTheEditedNoteInTheView()
        Run(Sub(form)
                Dim fuller = form.ultraCalendarInfo1.Owners("Fuller")
                form.optOwners.Value = fuller
                ' UpdateData commits the cell edit to the bound table. The view then shows the new
                ' description on the same owner, and the owner's name is not touched by the notes
                ' edit.
                form.grdData.Rows(1).Cells("Notes").Value = "Edited note"
                form.grdData.UpdateData()
                Dim note = NoteShownToday(form.ultraWeekView1)
                Assert.Equal("Edited note", note.Description)
                Assert.Same(fuller, note.Owner)
                Assert.Equal("Andrew Fuller", fuller.Name)
            End Sub)
    End Sub

End Class
