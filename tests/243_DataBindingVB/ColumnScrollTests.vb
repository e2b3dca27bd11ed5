' Moves the day view's visible horizontal scroll bar by setting its Value, then reads which owners
' sit at points near its right and left ends.
Imports DataBinding_VB
Imports Xunit

' The day view's column scroll bar at its end shows the last owners; a page back from there shows the page before.
Public Class ColumnScrollTests

    <Fact>
    Public Sub DraggingTheColumnBarToItsEnd_ShowsTheLastOwner_AndAPageBackTheOnesBefore()
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            Dim view = form.ultraDayView1
            view.Refresh()
            Dim bar = view.Controls.OfType(Of HScrollBar)().Single(Function(b) b.Visible)
            Dim last As New Point(bar.Right - 5, view.ClientSize.Height \ 2)
            Dim first As New Point(bar.Left + 5, last.Y)
            Dim owners = view.CalendarInfo.VisibleOwners.ToList()

            ' Maximum - LargeChange + 1 is the highest Value a user can scroll to; for example,
            ' Maximum 25 and LargeChange 5 give 21.
            bar.Value = bar.Maximum - bar.LargeChange + 1
            view.Refresh()
            Assert.Equal("Zach", view.OwnerFromPoint(last).Name)

            bar.Value -= bar.LargeChange
            view.Refresh()
            Dim shownLast = owners.IndexOf(view.OwnerFromPoint(last))
            ' A page back need not land on a page boundary, so the last shown owner is only
            ' bounded. The first shown owner must then be LargeChange - 1 places before it, which
            ' is one full page.
            Assert.InRange(shownLast, owners.Count - bar.LargeChange - 1, owners.Count - 2)
            Assert.Equal(shownLast - bar.LargeChange + 1, owners.IndexOf(view.OwnerFromPoint(first)))
        Finally
            form.Close()
        End Try
    End Sub

End Class
