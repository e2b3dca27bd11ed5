Imports System.Reflection
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinSchedule
Imports Xunit

Partial Public Class FormTests

    ''' <summary>Opens the Calendar Combo's drop-down and presses its month header; returns the drop-down's month view.</summary>
    Private Shared Function PressDropDownMonthHeader(combo As UltraCalendarCombo) As UltraMonthViewMulti
        Raise(combo, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, combo.ClientSize.Width - 5, combo.ClientSize.Height \ 2, 0))
        Dim view = DropDownView(combo)
        Dim header = MonthHeader(view).Rect
        Raise(view, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, header.X + header.Width \ 2, header.Y + header.Height \ 2, 0))
        Return view
    End Function

    Private Shared Function MonthHeader(view As UltraMonthViewMulti) As TextUIElement
        view.UIElement.VerifyChildElements()
        Return view.UIElement.ChildElements(0).ChildElements.OfType(Of TextUIElement)().First()
    End Function

    Private Shared Function MonthList(view As UltraMonthViewMulti) As ContextMenuStrip
        Return CType(GetType(UltraMonthViewMulti).GetField("monthPopup", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(view), ContextMenuStrip)
    End Function

    ' At the start settings a press on the month header in the Calendar Combo's drop-down picks the month's first day
    ' and closes the drop-down, with no month list left open.
    <Fact>
    Public Sub MonthHeaderPressInTheDropDown_PicksTheFirstDay_AndLeavesNoMonthList()
        Run(Sub(form)
                Dim combo = form.UltraCalendarCombo1, shown = CDate(combo.Value)
                Dim view = PressDropDownMonthHeader(combo)
                Assert.Equal(New DateTime(shown.Year, shown.Month, 1), combo.Value)
                Assert.False(view.Parent.Visible)
                Assert.Null(MonthList(view))
            End Sub)
    End Sub

    ' With Auto Close Up off the drop-down stays open: the month list's pick moves its month, and the drop-down takes Mono's keyboard
    ' capture back from the closed list, so that Escape or a click outside still closes it.
    <Fact>
    Public Sub MonthListPickInTheOpenDropDown_MovesItsMonth_AndTheDropDownHoldsTheCaptureAgain()
        Run(Sub(form)
                form.chkAutoCloseUp.Checked = False
                Dim view = PressDropDownMonthHeader(form.UltraCalendarCombo1)
                Dim february = MonthList(view).Items(5)
                february.PerformClick()
                Assert.Equal(february.Text, MonthHeader(view).Text)
                Assert.True(view.Parent.Visible)
                Assert.Same(view.TopLevelControl, GetType(Application).GetProperty("KeyboardCapture", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing))
            End Sub)
    End Sub

End Class
