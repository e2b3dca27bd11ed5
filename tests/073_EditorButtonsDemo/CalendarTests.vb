Imports EditorButtonsDemo
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

' In the dropped calendar the arrow keys move the day and Enter puts it into the editor; dropped
' again, the calendar shows the editor's day selected (clearing the selected ranges unselects their days).
Public Class CalendarTests
    Implements IDisposable

    Private ReadOnly dialog As New MainDialog()

    Public Sub New()
        dialog.Show()
        dialog.ultraTabControl2.SelectedTab = dialog.ultraTabControl2.Tabs(2)
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        dialog.Close()
    End Sub

    <Fact>
    Public Sub RightAndEnter_PickTheNextDay_WhichShowsSelectedWhenTheCalendarDropsAgain()
        Dim editor = dialog.ultraDateTimeEditor1
        Dim button = DirectCast(editor.ButtonsRight("DropDownCalendar"), DropDownEditorButton)
        editor.Value = New Date(2026, 12, 10)
        button.DropDown()
        MainDialogTests.Raise(dialog.ultraMonthViewMulti1, "OnKeyDown", New KeyEventArgs(Keys.Right))
        MainDialogTests.Raise(dialog.ultraMonthViewMulti1, "OnKeyUp", New KeyEventArgs(Keys.Enter))
        Assert.Equal(New Date(2026, 12, 11), editor.DateTime)
        button.DropDown()
        Assert.Equal(New Date(2026, 12, 11), dialog.ultraCalendarInfo1.SelectedDateRanges(0).StartDate)
    End Sub

End Class
