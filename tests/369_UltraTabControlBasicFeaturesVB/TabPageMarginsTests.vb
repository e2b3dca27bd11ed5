Imports UltraTabControl_Basic_Features_VB
Imports Xunit

Public Class TabPageMarginsTests

    <Fact>
    Public Sub ResetMarginsToDefaults_MovesThePageAtOnce()
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            form.optAppearance.Checked = True
            Dim page = form.ultraTabControl1.SelectedTab.TabPage
            Dim left = page.Left
            form.cmdResetMarginsToDefaults.PerformClick()
            ' The designer's margin of 5 becomes the default (none): the page moves left by it.
            Assert.Equal(-1, form.ultraTabControl1.TabPageMargins.Left)
            Assert.Equal(left - 5, page.Left)
        Finally
            form.Close()
        End Try
    End Sub

End Class
