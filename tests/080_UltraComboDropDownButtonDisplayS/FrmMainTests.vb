Imports Infragistics.Win.UltraWinEditors
Imports UltraCombo_DropDownButtonDisplayStyle
Imports Xunit

Public Class FrmMainTests

    <Fact>
    Public Sub Load_BindsNamesAndSelectsDropDownButtonDisplayStyleInGrid()
        Dim form As New frmMain()
        Try
            form.Show()
            Application.DoEvents()

            Dim combo = DirectCast(form.Controls.Find("cboEditor", True).Single(), UltraComboEditor)
            Assert.Equal(6, combo.Items.Count)
            Assert.Equal("Sam Wilkingson", combo.Items(0).DisplayText)

            Dim grid = DirectCast(form.Controls.Find("propertyGrid", True).Single(), PropertyGrid)
            Assert.Same(combo, grid.SelectedObject)
            Assert.Equal("DropDownButtonDisplayStyle", grid.SelectedGridItem.Label)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub FindPropertyGridItem_UnknownLabel_ReturnsNothing()
        Dim form As New frmMain()
        Try
            form.Show()
            Application.DoEvents()
            Dim grid = DirectCast(form.Controls.Find("propertyGrid", True).Single(), PropertyGrid)
            Dim find = GetType(frmMain).GetMethod("FindPropertyGridItem", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            Assert.Null(find.Invoke(form, New Object() {grid, "NoSuchProperty"}))
        Finally
            form.Close()
        End Try
    End Sub

End Class
