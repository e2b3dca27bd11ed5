Imports System.Reflection
Imports Infragistics.Win.UltraWinTabs
Imports UltraTabControl_Basic_Features_VB
Imports Xunit

Public Class MaxVisibleTabRowsTests

    ' The top of the selected page: below the rows of tabs shown.
    Private Shared Function PageTop(form As Form1) As Integer
        Return form.ultraTabControl1.SelectedTab.TabPage.Top
    End Function

    <Fact>
    Public Sub MaxVisibleTabRows_ShowsThatManyRows_AndTheRestScroll()
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            Dim tabs = form.ultraTabControl1
            form.coTabLayoutStyle.SelectedItem = TabLayoutStyle.MultiRowAutoSize
            form.udMaxVisibleTabRows.Value = 3
            Dim three = PageTop(form)
            form.udMaxVisibleTabRows.Value = 2
            Dim two = PageTop(form)
            form.udMaxVisibleTabRows.Value = 1
            Dim one = PageTop(form)
            ' The 31 tabs take three rows: each row less moves the page up by a row.
            Assert.True(three > two AndAlso two > one)
            Assert.Equal(three - two, two - one)
            ' The row shown holds the selected tab; the previous button at the row's right end scrolls to another row, whose tab a click selects.
            GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(tabs, {New MouseEventArgs(MouseButtons.Left, 1, tabs.Width - 24, 10, 0)})
            GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(tabs, {New MouseEventArgs(MouseButtons.Left, 1, 5, 10, 0)})
            Assert.NotSame(tabs.Tabs(0), tabs.SelectedTab)
            Assert.Equal(one, PageTop(form))
        Finally
            form.Close()
        End Try
    End Sub

End Class
