' Checks that the spelling mark under a misspelt word follows the word when bolding earlier text
' shifts it.
Imports System.Reflection
Imports Infragistics.Win.UltraWinToolbars
Imports RTF_Editor
Imports Xunit

Public Class UnderlineTests

    ' A word made bold before a misspelt word moves it: its red mark moves along.
    <Fact>
    Public Sub Bold_BeforeAMisspeltWord_MovesItsMark()
        Dim main As New frmMain()
        Try
            main.Show()
            Dim doc = main.MdiChildren.OfType(Of frmRTFDocument)().Single()
            doc.RichTextBox1.Text = "alpha beta thrid"
            Application.DoEvents()
            doc.RichTextBox1.Select(6, 4)
            DirectCast(doc.RTFUltraToolbarsManager.Tools("Bold"), StateButtonTool).Checked = True
            doc.GetType().GetMethod("RTFUltraToolbarsManager_ToolClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(doc, {doc, New ToolClickEventArgs(doc.RTFUltraToolbarsManager.Tools("Bold"))})
            Application.DoEvents()
            Dim mark = doc.RichTextBox1.Controls.OfType(Of Panel)().Single()
            ' "thrid" starts at index 11, after "alpha beta ". Once pending messages have run, the
            ' only mark panel must begin at that character's x position.
            Assert.Equal(doc.RichTextBox1.GetPositionFromCharIndex(11).X, mark.Left)
        Finally
            main.Close()
        End Try
    End Sub

End Class
