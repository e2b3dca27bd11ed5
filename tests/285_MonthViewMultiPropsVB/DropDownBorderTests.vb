' Checks that the drop-down border style chosen on the form is drawn round the calendar combo's
' drop-down. The test opens the drop-down with a press on its button and samples the drop-down
' window's edge pixels.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinSchedule
Imports Xunit

Partial Public Class FormTests

    ' The Calendar Combo tab's Border Style Drop Down (Solid) draws a line round the combo's drop-down.
    <Fact>
    Public Sub BorderStyleDropDown_IsDrawnRoundTheDropDown()
        Run(Sub(form)
                ' The style is chosen before opening, so the drop-down is drawn with it from the
                ' start.
                Choose(form.cboBorderStyleDropDown, UIElementBorderStyle.Solid)
                Dim combo = form.UltraCalendarCombo1
                Raise(combo, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, combo.ClientSize.Width - 5, combo.ClientSize.Height \ 2, 0))
                Dim view = DropDownView(combo)
                Using dropDown = Snapshot(view.Parent)
                    Assert.Equal(SystemColors.ControlDark.ToArgb(), dropDown.GetPixel(0, dropDown.Height \ 2).ToArgb())
                    Assert.Equal(SystemColors.ControlDark.ToArgb(), dropDown.GetPixel(dropDown.Width \ 2, dropDown.Height - 1).ToArgb())
                End Using
            End Sub)
    End Sub

End Class
