Imports Infragistics.Samples
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

' A nullable margin emptied and left holds no value again: it shows its NullText and the form's handler gives the
' pop-up its default margin back; an editor that isn't nullable keeps its number.
Public Class NullableMarginTests

    Private Shared Sub ClearAndTab(ByVal form As SamplesForm, ByVal editor As UltraNumericEditor)
        editor.Focus()
        editor.Text = ""
        form.SelectNextControl(editor, True, True, True, True)
        Application.DoEvents()
        Assert.False(editor.ContainsFocus)
    End Sub

    <Fact>
    Public Sub EmptiedNullableMargin_ShowsDefault_AndThePopupsMarginIsNothingAgain()
        SamplesFormTests.Run(Sub(form, view)
                                 Dim margin = SamplesFormTests.Find(Of UltraNumericEditor)(form, "nmeCaptionMargin")
                                 margin.Value = 19
                                 margin.UpButton()
                                 Assert.Equal(New Padding(20), form.UltraPeekPopup1.CaptionMargin.Value)
                                 ClearAndTab(form, margin)
                                 Assert.Null(margin.Value)
                                 Assert.Equal("Default", margin.Text)
                                 Assert.False(form.UltraPeekPopup1.CaptionMargin.HasValue)

                                 Dim delay = SamplesFormTests.Find(Of UltraNumericEditor)(form, "nmeAutoHideDelay")
                                 ClearAndTab(form, delay)
                                 Assert.Equal(5000, delay.Value)
                                 Assert.Equal(5000, form.UltraPeekPopup1.AutoHideDelay)
                             End Sub)
    End Sub
End Class
