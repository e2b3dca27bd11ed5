Imports System.Reflection
Imports SpinWrap_VB
Imports Xunit

' A date typed into the masked date editor after its box was cleared (Ctrl+A, BackSpace) is read as a date, so on leaving
' it is held within the limits (01/01/1990-12/31/2050) and Up spins it, as a date typed over the value is.
Public Class ClearedDateTests

    <Fact>
    Public Sub DatesTypedIntoTheClearedBox_AreHeldAtTheLimits_AndSpin()
        Using form As New FormSpinWrap()
            form.Show()
            Dim edit = form.ultraMaskedEdit1
            Dim clearTypeAndLeave = Sub(text As String)
                                        edit.Focus()
                                        edit.Text = ""
                                        For Each c In text
                                            GetType(Control).GetMethod("OnKeyPress", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(edit, New Object() {New KeyPressEventArgs(c)})
                                        Next
                                        form.SelectNextControl(edit, True, True, True, True)
                                        Application.DoEvents()
                                    End Sub
            clearTypeAndLeave("03/15/2060")
            Assert.Equal(CObj(New Date(2050, 12, 31)), edit.Value)
            clearTypeAndLeave("01/01/1980")
            Assert.Equal(CObj(New Date(1990, 1, 1)), edit.Value)
            GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(edit, New Object() {New KeyEventArgs(Keys.Up)})
            Assert.Equal("01/02/1990", edit.Text)
        End Using
    End Sub

End Class
