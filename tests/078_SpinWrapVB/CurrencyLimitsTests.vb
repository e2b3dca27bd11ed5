Imports SpinWrap_VB
Imports Xunit

' An amount typed into the currency editor outside its MinValue..MaxValue (9.00-9.50) is refused on Tab and the old
' amount shows again, as the numeric editor beside it refuses a number past its limits; an amount inside them is taken.
Public Class CurrencyLimitsTests

    <Fact>
    Public Sub TypedAmountPastTheMaximum_IsRefusedOnTab_AndTheOldAmountShowsAgain()
        Using form As New FormSpinWrap()
            form.Show()
            Dim editor = form.ultraCurrencyEditor1
            Dim typeAndTab = Sub(text As String)
                                 editor.Focus()
                                 editor.Text = text
                                 form.SelectNextControl(editor, True, True, True, True)
                                 Application.DoEvents()
                                 Assert.False(editor.ContainsFocus)
                             End Sub
            typeAndTab("20")
            Assert.Equal(9.25D, editor.Value)
            Assert.Equal((9.25D).ToString(), editor.Text)
            typeAndTab((9.4D).ToString())
            Assert.Equal(9.4D, editor.Value)
        End Using
    End Sub

End Class
