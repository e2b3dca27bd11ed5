' Finds the FontData row for the day appearance in the look property grid and writes Bold through
' its property descriptor, as the grid would. It then checks both the look's value and a repaint
' of the month view.
Imports System.Windows.Forms
Imports Xunit

Partial Public Class FormTests

    ' The look's FontData expands in the property grid, and a font style set there redraws the month view.
    <Fact>
    Public Sub LookFontData_ExpandsInThePropertyGrid_AndBoldSetThereRedrawsTheMonthView()
        Run(Sub(form)
                ' Clearing first leaves the day appearance as the grid's only object.
                form.listBoxLookAppearances.SelectedItems.Clear()
                form.listBoxLookAppearances.SelectedItem = Infragistics.Win.UltraWinSchedule.PropertyIds.DayAppearance
                Application.DoEvents()
                Dim item As GridItem = form.propertyGridLookAppearance.SelectedGridItem
                ' Climbing to the root lets the search cover every category, not only the selected
                ' row's branch.
                While item.Parent IsNot Nothing
                    item = item.Parent
                End While
                Dim fontData As GridItem = Nothing
                Dim walk As Action(Of GridItem) = Nothing
                walk = Sub(i)
                           For Each child As GridItem In i.GridItems
                               ' Later matches overwrite earlier ones, so the last FontData row in
                               ' the walk is the one used.
                               If child.Label = "FontData" Then fontData = child
                               walk(child)
                           Next
                       End Sub
                walk(item)
                Assert.NotNull(fontData)
                Assert.True(fontData.Expandable)
                Dim bold As GridItem = fontData.GridItems.Cast(Of GridItem)().Single(Function(i) i.Label = "Bold")
                Dim painted = False
                AddHandler form.UltraMonthViewMulti1.Paint, Sub(s, e) painted = True
                ' As the grid writes a value picked in the Bold row.
                bold.PropertyDescriptor.SetValue(fontData.Value, Infragistics.Win.DefaultableBoolean.True)
                ' DoEvents runs the pending paint, which sets the flag only if the change
                ' invalidated the view.
                Application.DoEvents()
                Assert.Equal(Infragistics.Win.DefaultableBoolean.True, form.UltraCalendarLook1.DayAppearance.FontData.Bold)
                Assert.True(painted)
            End Sub)
    End Sub

End Class
