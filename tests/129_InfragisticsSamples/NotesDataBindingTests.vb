' Tests a schedule sample whose owners and notes are bound to an employee table and kept in step
' with a grid, a week view and a month view. Run fills the form's private employee cache before
' Show, then passes the calendar info and grid read from private fields. Each test changes the
' selection from one place (the option set, a note, a grid cell or a mouse press in the week view)
' and checks that the other controls follow. ActiveOwner and NoteShownToday read what the views
' display, NoteShownToday by hit-testing the week view near its top.
Imports System.IO
Imports System.Reflection
Imports NotesForm = Infragistics.Samples.NotesDataBinding
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinSchedule
Imports Xunit

Public Class NotesDataBindingTests

    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic

    ''' <summary>
    ''' Reads a non-public instance field by name; GetField returns Nothing for an unknown name, so
    ''' a renamed control fails with NullReferenceException.
    ''' </summary>
    Private Shared Function Member(Of T)(form As Form, name As String) As T
        Return DirectCast(form.GetType().GetField(name, Flags).GetValue(form), T)
    End Function

    ' The form reads Employees.xml from a folder next to its exe's parent folder; the test runner's exe lives
    ' elsewhere, so the table is handed to the form's cache the way its getter builds it.
    Private Shared Function Employees() As DataSet
        ' Every row gets today's date in the added Date column, which is why the tests expect each
        ' note to fall on DateTime.Today.
        Dim data As New DataSet()
        data.ReadXml(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Employees.xml"))
        data.Tables(0).Columns.Add("Date", GetType(DateTime))
        For Each row As DataRow In data.Tables(0).Rows
            row("Date") = DateTime.Today
        Next
        Return data
    End Function

    Private Shared Sub Run(test As Action(Of NotesForm, UltraCalendarInfo, UltraGrid))
        Dim form As New NotesForm()
        Try
            ' The cache field is filled before Show, so the form finds the data set already built
            ' when it loads.
            GetType(NotesForm).GetField("_employeesDataSet", Flags).SetValue(form, Employees())
            form.Show()
            Application.DoEvents()
            test(form, Member(Of UltraCalendarInfo)(form, "ultraCalendarInfo1"), Member(Of UltraGrid)(form, "ultraGrid1"))
        Finally
            form.Close()
        End Try
    End Sub

    Private Shared Function ActiveOwner(form As NotesForm) As Owner
        ' Asserts that the month view shows the same active owner as the week view, so every test
        ' that calls this also checks that the two views stay in step.
        Dim week = Member(Of UltraWeekView)(form, "WeekView1")
        Assert.Same(week.ActiveOwner, Member(Of UltraMonthViewSingle)(form, "MonthViewSingle1").ActiveOwner)
        Return week.ActiveOwner
    End Function

    ' The note listed first in today's cell of the week view, read through the view's hit test.
    Private Shared Function NoteShownToday(week As UltraWeekView) As Note
        ' Probes every 20 pixels across, starting at x = 5, 30 pixels down for today's day, then
        ' takes the note 10 pixels lower in that column; returns Nothing when no probe lands on
        ' today.
        For x = 5 To week.ClientSize.Width Step 20
            If week.GetDayFromPoint(x, 30).Date = DateTime.Today Then Return week.GetNoteFromPoint(x, 40)
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub Load_BindsOwnersAndNotesToTheEmployees_AndShowsTheFirstOwner()
        Run(Sub(form, calendar, grid)
                ' Five employees give five visible owners, five notes and five grid rows, and the
                ' unassigned owner is hidden.
                Assert.Equal(5, calendar.VisibleOwners.Count)
                Assert.Equal("Nancy Davolio", calendar.Owners("Davolio").Name)
                Assert.False(calendar.Owners.UnassignedOwner.Visible)
                Assert.Equal(5, calendar.Notes.Count)
                ' Notes(1) is the second note: its DataKey of "2" and its owner Fuller both come
                ' from the same employee row.
                Assert.Equal(DateTime.Today, calendar.Notes(1).Date)
                Assert.Equal("2", calendar.Notes(1).DataKey)
                Assert.Same(calendar.Owners("Fuller"), calendar.Notes(1).Owner)
                Assert.Equal(5, Member(Of UltraOptionSet)(form, "optOwners").Items.Count)
                Assert.Equal("Davolio", ActiveOwner(form).Key)
                Assert.Equal(5, grid.Rows.Count)
                Assert.True(grid.DisplayLayout.Bands(0).Columns("Title").Hidden)
                Assert.False(grid.DisplayLayout.Bands(0).Columns("Notes").Hidden)
            End Sub)
    End Sub

    <Fact>
    Public Sub PickingAnOwner_ShowsItInTheViews_SelectsItsRow_AndGoesToItsNotesDay()
        Run(Sub(form, calendar, grid)
                ' Setting the option set's Value to an owner must make that owner active, select
                ' only that owner's grid row and move the active day to the note's date, which is
                ' today.
                Member(Of UltraOptionSet)(form, "optOwners").Value = calendar.Owners("Peacock")
                Assert.Equal("Peacock", ActiveOwner(form).Key)
                Assert.Equal("Peacock", grid.ActiveRow.Cells("LastName").Text)
                Assert.True(grid.ActiveRow.Selected)
                Assert.Equal(1, grid.Selected.Rows.Count)
                Assert.Equal(DateTime.Today, calendar.ActiveDay.Date)
            End Sub)
    End Sub

    <Fact>
    Public Sub SelectingANote_ActivatesTheRowOfItsEmployee()
        Run(Sub(form, calendar, grid)
                ' Notes(3) belongs to the employee with ID 4, and adding it to the selection must
                ' by itself move the grid to that row.
                calendar.SelectedNotes.Add(calendar.Notes(3))
                Assert.Equal("4", grid.ActiveRow.Cells("EmployeeID").Text)
                Assert.True(grid.ActiveRow.Selected)
            End Sub)
    End Sub

    <Fact>
    Public Sub ClickingACell_ShowsThatRowsOwnerAndOnlyItsNoteInTheViews()
        Run(Sub(form, calendar, grid)
                Dim row = grid.Rows.Cast(Of UltraGridRow)().First(Function(r) r.Cells("LastName").Text = "Buchanan")
                ' The grid's private ClickCell event delegate is read and invoked directly,
                ' raising the event without a real mouse click.
                Dim click = DirectCast(GetType(UltraGrid).GetField("ClickCell", Flags).GetValue(grid), [Delegate])
                click.DynamicInvoke(grid, New ClickCellEventArgs(row.Cells("Notes")))
                Assert.Equal("Buchanan", ActiveOwner(form).Key)
                Assert.Equal("Buchanan", NoteShownToday(Member(Of UltraWeekView)(form, "WeekView1")).Owner.Key)
            End Sub)
    End Sub

    <Fact>
    Public Sub ClickingANoteInTheWeekView_SelectsItsEmployeeRow()
        Run(Sub(form, calendar, grid)
                Member(Of UltraOptionSet)(form, "optOwners").Value = calendar.Owners("Fuller")
                Dim week = Member(Of UltraWeekView)(form, "WeekView1")
                ' Uses the same probe as NoteShownToday: the first x, every 20 pixels from 5,
                ' whose point 30 pixels down falls on today.
                Dim x = Enumerable.Range(0, week.ClientSize.Width \ 20).Select(Function(i) 5 + 20 * i).First(Function(px) week.GetDayFromPoint(px, 30).Date = DateTime.Today)
                ' OnMouseDown is protected on Control, so it is invoked through reflection with a
                ' left click at that x, 40 pixels down, where the first note of the day is shown.
                GetType(Control).GetMethod("OnMouseDown", Flags).Invoke(week, New Object() {New MouseEventArgs(MouseButtons.Left, 1, x, 40, 0)})
                Assert.Equal(1, calendar.SelectedNotes.Count)
                Assert.Equal("2", grid.ActiveRow.Cells("EmployeeID").Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub EditingANotesCell_ShowsTheEditedNoteInTheWeekView()
        Run(Sub(form, calendar, grid)
                Member(Of UltraOptionSet)(form, "optOwners").Value = calendar.Owners("Fuller")
                ' Setting Value and then calling UpdateData commits the edit to the bound data,
                ' after which the week view must show the new text on Fuller's note.
                grid.Rows.Cast(Of UltraGridRow)().First(Function(r) r.Cells("LastName").Text = "Fuller").Cells("Notes").Value = "Edited note"
                grid.UpdateData()
                Dim note = NoteShownToday(Member(Of UltraWeekView)(form, "WeekView1"))
                Assert.Equal("Edited note", note.Description)
                Assert.Same(calendar.Owners("Fuller"), note.Owner)
            End Sub)
    End Sub

End Class
