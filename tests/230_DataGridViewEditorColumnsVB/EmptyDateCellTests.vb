' Runs once for each date column. First, rows 1 and 2 are emptied with Back, and each must then
' hold DBNull. Row 1, reopened with F2, must start with a Nothing value and store 03/15/2027 typed
' part by part. Row 2, reopened and ended with nothing typed, must stay DBNull. The thread culture
' is invariant for a fixed part order and is restored in Finally.
Imports System.Globalization
Imports System.Threading
Imports DataGridView_Editor_Columns_VB
Imports Infragistics.Win.UltraWinSchedule
Imports Xunit

Public Class EmptyDateCellTests

    ' An emptied date cell, edited again with F2, starts its editor empty: a date typed part by part is stored, and
    ' F2 then Tab with nothing typed leaves it empty; in both date columns.
    <Theory>
    <InlineData("UltraDateTimeEditorColumn")>
    <InlineData("UltraCalendarComboColumn")>
    Public Sub EmptiedDateCell_StartsEmpty_TakesATypedDate_OrStaysEmpty(column As String)
        Dim culture = Thread.CurrentThread.CurrentCulture
        Thread.CurrentThread.CurrentCulture = CultureInfo.InvariantCulture
        Dim form As New Form1()
        Try
            form.Show()
            Dim grid = DirectCast(form.Controls.Find("dataGridView1", True).Single(), DataGridView)
            ' It focuses the grid, makes the column's cell in that row current and presses F2,
            ' then returns the editing control; both columns are expected to edit in an
            ' UltraCalendarCombo, or the cast throws.
            Dim edit = Function(row As Integer) As UltraCalendarCombo
                           grid.Focus()
                           grid.CurrentCell = grid.Rows(row).Cells(column)
                           DateTimeColumnTests.Raise(grid, "OnKeyDown", New KeyEventArgs(Keys.F2))
                           Return DirectCast(grid.EditingControl, UltraCalendarCombo)
                       End Function
            For Each row In {1, 2}
                ' Back in the opened editor clears it, and ending the edit must store DBNull
                ' rather than a date.
                DateTimeColumnTests.Raise(edit(row), "OnKeyDown", New KeyEventArgs(Keys.Back))
                Assert.True(grid.EndEdit())
                Assert.Equal(DBNull.Value, grid.Rows(row).Cells(column).Value)
            Next

            Dim editor = edit(1)
            Assert.Null(editor.Value)
            ' In month, day, year order, 03, 15 and 2027 give 15 March 2027.
            For Each part In {"03", "15", "2027"}
                DateTimeColumnTests.Raise(editor, "OnKeyDown", New KeyEventArgs(Keys.Right))
                For Each c As Char In part
                    DateTimeColumnTests.Raise(editor, "OnKeyPress", New KeyPressEventArgs(c))
                Next
            Next
            Assert.True(grid.EndEdit())
            Assert.Equal(New Date(2027, 3, 15), grid.Rows(1).Cells(column).Value)

            Assert.Null(edit(2).Value)
            Assert.True(grid.EndEdit())
            Assert.Equal(DBNull.Value, grid.Rows(2).Cells(column).Value)
        Finally
            form.Close()
            Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

End Class
