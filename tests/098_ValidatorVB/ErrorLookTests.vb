' Adds to the FormTests class a test that the red error appearance is painted on the date combo
' when programmatic validation fails, and that unticking the check box removes it again. It relies
' on that class's Run and Field helpers.
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinSchedule
Imports Xunit

Partial Public Class FormTests

    <Fact>
    Public Sub RedErrorAppearance_ShowsOnTheCalendarCombo_AndUntickingClearsItAtOnce()
        Run(Sub(form, validator, errors)
                Field(Of Infragistics.Win.UltraWinEditors.UltraCheckEditor)(form, "chkErrorAppearance").Checked = True
                Field(Of RadioButton)(form, "optValidationTriggerProgrammatic").Checked = True
                Field(Of TextBox)(form, "txtNotificationMessageBox").Text = "filled"
                Dim dateCombo = Field(Of UltraCalendarCombo)(form, "uccDate")
                ' 15 May 2008 lies outside the range set at load (April 2008), so validation must
                ' report the date combo.
                dateCombo.Value = New Date(2008, 5, 15)
                Field(Of UltraButton)(form, "btnValidate").PerformClick()
                Assert.Contains(errors, Function(e) e.Control Is dateCombo)
                Using drawn As New Bitmap(dateCombo.Width, dateCombo.Height)
                    dateCombo.DrawToBitmap(drawn, New Rectangle(Point.Empty, drawn.Size))
                    ' The pixel at (4, 4) is read as a point of the combo's background, which must
                    ' be pure red.
                    Assert.Equal(Color.Red.ToArgb(), drawn.GetPixel(4, 4).ToArgb())
                End Using

                ' Unticking must reset the back colour of both the text box and the combo at once,
                ' with no new validation pass.
                Field(Of Infragistics.Win.UltraWinEditors.UltraCheckEditor)(form, "chkErrorAppearance").Checked = False
                Assert.NotEqual(Color.Red, Field(Of TextBox)(form, "textBox1").BackColor)
                Assert.NotEqual(Color.Red, dateCombo.BackColor)
            End Sub)
    End Sub

End Class
