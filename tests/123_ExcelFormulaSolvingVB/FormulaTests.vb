' Checks that Form1 puts a parse error in lblResult when a formula typed into cmbFormula has no
' leading equals sign and the apply button is clicked.
Imports Excel_Formula_Solving_VB
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

Public Class FormulaTests

    <Fact>
    Public Sub ApplyFormula_WithoutTheEqualSign_ShowsTheError()
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            DirectCast(form.Controls.Find("cmbFormula", True).Single(), UltraComboEditor).Text = "SUM(A1,B2)"
            DirectCast(form.Controls.Find("btnApplyFormula", True).Single(), UltraButton).PerformClick()
            Assert.Equal("Error: the formula could not be parsed.", form.Controls.Find("lblResult", True).Single().Text)
        Finally
            ' Closing in Finally disposes of the shown form even when the assertion fails.
            form.Close()
        End Try
    End Sub

End Class
