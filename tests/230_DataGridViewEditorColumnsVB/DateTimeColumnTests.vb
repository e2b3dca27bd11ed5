' Tests the date-time editor column, and holds Raise, which other test classes use to fire a
' control's protected On* handler by name. The test sets the thread to the invariant culture so
' the date parts come in a fixed order. It types a date part by part, with a Right key before each
' part. It then opens the drop-down with a press near the right edge and clicks a day found by
' walking the calendar's UI element tree. The old culture is restored in Finally.
Imports System.Globalization
Imports System.Reflection
Imports System.Threading
Imports DataGridView_Editor_Columns_VB
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinSchedule.MonthViewMulti
Imports Xunit

Public Class DateTimeColumnTests

    ''' <summary>
    ''' The method is looked up on Control, not on the target's own type, so onMethod must name a
    ''' protected Control member such as OnKeyDown; args is its only argument.
    ''' </summary>
    Friend Shared Sub Raise(target As Control, onMethod As String, args As EventArgs)
        GetType(Control).GetMethod(onMethod, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, New Object() {args})
    End Sub

    ' The date time cell is edited in a date editor that has the focus: its parts are typed one by one
    ' (month, then day, then year), and a day picked from its drop-down calendar is the date written back.
    <Fact>
    Public Sub DateTimeCell_TakesADateTypedPartByPart_AndADayPickedFromItsCalendar()
        Dim culture = Thread.CurrentThread.CurrentCulture
        ' The invariant short date pattern is MM/dd/yyyy, which fixes the month, day, year order
        ' of the typed parts.
        Thread.CurrentThread.CurrentCulture = CultureInfo.InvariantCulture
        Dim form As New Form1()
        Try
            form.Show()
            Dim grid = DirectCast(form.Controls.Find("dataGridView1", True).Single(), DataGridView)
            Dim cell = grid.Rows(0).Cells("UltraDateTimeEditorColumn")
            cell.Value = New Date(2026, 1, 10)
            grid.CurrentCell = cell
            grid.BeginEdit(True)
            Dim editor = Assert.IsAssignableFrom(Of DateTimePicker)(grid.EditingControl)
            Assert.True(editor.Focused)
            ' Typed in that order, 11, 22 and 2030 give 22 November 2030.
            For Each part In {"11", "22", "2030"}
                Raise(editor, "OnKeyDown", New KeyEventArgs(Keys.Right))
                For Each c As Char In part
                    Raise(editor, "OnKeyPress", New KeyPressEventArgs(c))
                Next
            Next
            Assert.True(grid.EndEdit())
            Assert.Equal(New Date(2030, 11, 22), cell.Value)

            grid.BeginEdit(True)
            editor = DirectCast(grid.EditingControl, DateTimePicker)
            Raise(editor, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, editor.ClientSize.Width - 5, editor.ClientSize.Height \ 2, 0))
            ' The drop-down calendar is a private field of UltraCalendarCombo, so it is read by
            ' reflection from the editing control.
            Dim view = DirectCast(GetType(UltraCalendarCombo).GetField("dropDownView", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(editor), UltraMonthViewMulti)
            Dim days As New List(Of DayUIElement)
            ' It is declared before it is assigned so that the lambda below can call itself by
            ' name.
            Dim walk As Action(Of UIElement) = Nothing
            walk = Sub(e)
                       ' Children are built before they are read; the walk is depth-first and
                       ' collects every DayUIElement.
                       e.VerifyChildElements()
                       For Each child As UIElement In e.ChildElements
                           If TypeOf child Is DayUIElement Then days.Add(DirectCast(child, DayUIElement))
                           walk(child)
                       Next
                   End Sub
            walk(view.UIElement)
            ' The calendar also shows trailing days of nearby months; leaving them out must leave
            ' exactly one element for 5 November 2030, or Single throws.
            Dim r = days.Single(Function(d) d.Date = New Date(2030, 11, 5) AndAlso Not d.IsTrailingDay).Rect
            Raise(view, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, r.X + r.Width \ 2, r.Y + r.Height \ 2, 0))
            ' The closed drop-down lets go of the keyboard and the editor has it back, so that Tab goes on.
            Assert.Null(GetType(Application).GetProperty("KeyboardCapture", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing))
            Assert.True(editor.Focused)
            Assert.True(grid.EndEdit())
            Assert.Equal(New Date(2030, 11, 5), cell.Value)
        Finally
            form.Close()
            Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

End Class
