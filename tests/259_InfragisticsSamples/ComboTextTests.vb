Imports System.Reflection
Imports Infragistics.Extension.Models
Imports Infragistics.Samples
Imports Infragistics.Win.UltraWinGrid
Imports Xunit

' The drop-down list combo bound to the computers with no display or value member: it shows and matches their first column.
Public Class ComboTextTests

    <Fact>
    Public Sub Combo_ShowsItsPromptAndTheTypedComputer()
        Dim form As New SampleForm()
        Try
            form.Show()
            Dim combo = DirectCast(form.Controls.Find("ultraCombo", True).Single(), UltraCombo)
            Assert.Equal("Select Item", combo.Text)
            For Each c As Char In "App"
                GetType(UltraCombo).GetMethod("OnKeyPress", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(combo, {New KeyPressEventArgs(c)})
            Next
            Assert.Equal("Apple", combo.Text)
            Assert.Equal("Apple", DirectCast(combo.Value, TestDataItem).Computer)
        Finally
            form.Close()
        End Try
    End Sub

End Class
