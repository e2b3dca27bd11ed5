' Checks that clearing the Allow Null box turns off AllowNull on the calendar combo, after which a
' synthetic Delete key leaves the combo still holding a date.
Imports MonthViewMultiPropsVB
Imports Xunit

Public Class AllowNullTests

    <Fact>
    Public Sub UntickingAllowNull_KeepsTheComboFromTakingNoDate()
        Dim form As New frmCommonProps()
        Try
            form.Show()
            Assert.True(form.UltraCalendarCombo1.AllowNull)
            form.chkAllowNull.Checked = False
            Assert.False(form.UltraCalendarCombo1.AllowNull)
            ' Delete no longer empties the combo.
            GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(form.UltraCalendarCombo1, New Object() {New KeyEventArgs(Keys.Delete)})
            Assert.NotNull(form.UltraCalendarCombo1.Value)
        Finally
            form.Close()
        End Try
    End Sub

End Class
