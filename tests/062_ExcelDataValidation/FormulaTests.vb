Imports System.IO
Imports Excel_DataValidation
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

' A custom rule's formula is parsed as a cell formula is; text that can't be read shows the sample's message.
Public Class FormulaTests

    <Fact>
    Public Sub Create_WithABrokenCustomFormula_WarnsAndWritesNothing()
        Dim form As New frmMain()
        Dim folder = FrmMainTests.NewFolder()
        Try
            form.Show()
            FrmMainTests.Combo(form, "cboRuleType").SelectedIndex = 2
            FrmMainTests.Find(Of UltraTextEditor)(form, "txtCustomFormula").Text = "=B3>(5"
            Assert.Equal({"Check Fields"}, FrmMainTests.Create(form, folder))
            Assert.False(File.Exists(Path.Combine(folder, "output.xls")))
        Finally
            form.Close()
            Directory.Delete(folder, True)
        End Try
    End Sub

End Class
