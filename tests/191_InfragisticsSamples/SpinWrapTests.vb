Imports Infragistics.Samples
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

' The side panel's numeric editors wrap a spin past one limit to the other (their WrapAllowOnValueOnly, and the
' form's SpinWrapBehaviorDefault Allow), and the nullable margins show their NullText while they hold no value.
Public Class SpinWrapTests

    <Fact>
    Public Sub SpinPastALimit_WrapsToTheOtherLimit_OnceTheEditorHoldsAValue()
        SamplesFormTests.Run(Sub(form, view)
                                 Dim delay = SamplesFormTests.Find(Of UltraNumericEditor)(form, "nmeAutoHideDelay")
                                 delay.Value = 10000
                                 delay.UpButton()
                                 Assert.Equal(0, delay.Value)
                                 Assert.Equal(0, form.UltraPeekPopup1.AutoHideDelay)
                                 delay.DownButton()
                                 Assert.Equal(10000, delay.Value)

                                 ' With no value a spin below MinValue stops there; from that value the next one wraps.
                                 Dim margin = SamplesFormTests.Find(Of UltraNumericEditor)(form, "nmeCaptionMargin")
                                 margin.DownButton()
                                 Assert.Equal(1, margin.Value)
                                 margin.DownButton()
                                 Assert.Equal(25, margin.Value)
                                 Assert.Equal(New Padding(25), form.UltraPeekPopup1.CaptionMargin.Value)
                             End Sub)
    End Sub

    <Fact>
    Public Sub NullableMarginsWithNoValue_ShowTheirNullText()
        SamplesFormTests.Run(Sub(form, view)
                                 Dim margin = SamplesFormTests.Find(Of UltraNumericEditor)(form, "nmeContentMargin")
                                 Assert.Null(margin.Value)
                                 Assert.Equal("Default", margin.Text)
                                 Assert.Equal("Default", SamplesFormTests.Find(Of UltraNumericEditor)(form, "nmeCaptionMargin").Text)
                                 margin.UpButton()
                                 Assert.Equal(1, margin.Value)
                                 Assert.Equal("1", margin.Text)
                             End Sub)
    End Sub
End Class
