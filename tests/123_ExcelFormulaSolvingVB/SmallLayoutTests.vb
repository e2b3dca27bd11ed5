' Checks that the parse error shown for a malformed formula fits within the height of lblResult
' once wrapped to the label's width.
Imports Excel_Formula_Solving_VB
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

Public Class SmallLayoutTests

    ' A formula that doesn't parse puts the whole error text in the result label.
    <Fact>
    Public Sub ParseError_FitsInTheResultLabel()
        Dim form As New Form1()
        Try
            form.Show()
            DirectCast(form.Controls.Find("cmbFormula", True).Single(), UltraComboEditor).Text = "=1++"
            DirectCast(form.Controls.Find("btnApplyFormula", True).Single(), UltraButton).PerformClick()
            Dim label = form.Controls.Find("lblResult", True).Single()
            Assert.StartsWith("Error", label.Text)
            ' MeasureText with the label's width, a height of 0 and WordBreak returns the wrapped
            ' height, so any line beyond the label's height fails the test.
            Assert.True(TextRenderer.MeasureText(label.Text, label.Font, New Size(label.Width, 0), TextFormatFlags.WordBreak).Height <= label.Height)
        Finally
            form.Close()
        End Try
    End Sub

End Class
