' Tests for the two-equation solver form. Enter types the six coefficients into tb1 to tb6, and
' the tests then click Calculate. The form shows the determinant in tb7, the two unknowns in tb8
' and tb9, and a message in tBlock1. C finds any named control under the form.
Imports LinearSystemOfEquationsVB
Imports Xunit

Public Class FrmMainTests

    Private Shared Function C(form As Form, name As String) As Control
        Return form.Controls.Find(name, True).Single()
    End Function

    Private Shared Sub Enter(form As frmMain, ParamArray values() As String)
        ' Each equation takes three boxes: its two coefficients and then its right side. So values
        ' must hold at least six entries, or indexing past the end throws.
        Dim boxes = {C(form, "tb1"), C(form, "tb2"), C(form, "tb3"), C(form, "tb4"), C(form, "tb5"), C(form, "tb6")}
        For i = 0 To 5
            boxes(i).Text = values(i)
        Next
    End Sub

    <Fact>
    Public Sub Calculate_SolvesTheSystemWithItsDeterminant()
        Dim form As New frmMain()
        Try
            form.Show()
            Application.DoEvents()
            ' 3x1 + 2x2 = 7 and x1 - x2 = -1: determinant -5, x1 = 1, x2 = 2.
            Enter(form, "3", "2", "7", "1", "-1", "-1")
            DirectCast(C(form, "btnCalculate"), Infragistics.Win.Misc.UltraButton).PerformClick()
            Assert.Equal("-5", C(form, "tb7").Text)
            Assert.Equal("1", C(form, "tb8").Text)
            Assert.Equal("2", C(form, "tb9").Text)
            Assert.Equal("The determinant of the coefficient matrix:", C(form, "tBlock1").Text)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Calculate_WithAZeroDeterminant_SaysSoAndClearsTheResults()
        Dim form As New frmMain()
        Try
            form.Show()
            ' Before any calculation tb8 already shows "1", so the empty text afterwards proves
            ' that the zero case clears it.
            Assert.Equal("1", C(form, "tb8").Text)
            ' The coefficients 1, 2, 2, 4 give a determinant of 1 × 4 − 2 × 2 = 0.
            Enter(form, "1", "2", "3", "2", "4", "6")
            DirectCast(C(form, "btnCalculate"), Infragistics.Win.Misc.UltraButton).PerformClick()
            Assert.Equal("0", C(form, "tb7").Text)
            Assert.Equal("", C(form, "tb8").Text)
            Assert.Equal("", C(form, "tb9").Text)
            Assert.StartsWith("The determinant is 0", C(form, "tBlock1").Text)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Calculate_WithANonNumber_WarnsAndLeavesTheResults()
        Dim form As New frmMain()
        Try
            form.Show()
            Enter(form, "x", "2", "3", "2", "4", "7")
            Dim shownCaption As String = Nothing
            ' The warning form opens modally inside PerformClick. This timer ticks within that
            ' modal loop, closes every open form other than the main one and records its caption,
            ' so the click can return.
            Dim closer As New Timer() With {.Interval = 50}
            AddHandler closer.Tick, Sub(s, e)
                                        For Each open As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot form).ToList()
                                            shownCaption = open.Text
                                            open.Close()
                                        Next
                                    End Sub
            closer.Start()
            Try
                DirectCast(C(form, "btnCalculate"), Infragistics.Win.Misc.UltraButton).PerformClick()
            Finally
                closer.Dispose()
            End Try
            Assert.Equal("Error", shownCaption)
            ' After the failed input, the determinant box still shows "5", so it was not
            ' recalculated.
            Assert.Equal("5", C(form, "tb7").Text)
        Finally
            form.Close()
        End Try
    End Sub

End Class
