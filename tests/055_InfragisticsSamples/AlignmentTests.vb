Imports Infragistics.Win.UltraWinToolbars
Imports Xunit

' As the caret moves between differently aligned lines of an RTF document, the toolbar shows one alignment
' button checked (the form checks the line's button in code; the "Alignment" option set unchecks the others).
Public Class AlignmentTests

    ' The toolbar's buttons of the alignment tools.
    Private Shared Function AlignButtons(doc As Form) As IEnumerable(Of ToolStripMenuItem)
        Dim all As Func(Of Control, IEnumerable(Of Control)) = Nothing
        all = Function(c) {c}.Concat(c.Controls.Cast(Of Control)().SelectMany(all))
        Return all(doc).OfType(Of ToolStrip)().SelectMany(Function(s) s.Items.OfType(Of ToolStripMenuItem)()).
            Where(Function(b) TypeOf b.Tag Is StateButtonTool AndAlso CType(b.Tag, ToolBase).Key.StartsWith("Align ")).ToList()
    End Function

    ' The keys of the checked alignment buttons, once the toolbar shows the key's button checked.
    Private Shared Function CheckedAlignments(doc As Form, key As String) As String()
        Dim ends As DateTime = DateTime.Now.AddSeconds(30)
        Do
            Application.DoEvents()
        Loop Until AlignButtons(doc).Any(Function(b) b.Checked AndAlso CType(b.Tag, ToolBase).Key = key) OrElse DateTime.Now > ends
        Return AlignButtons(doc).Where(Function(b) b.Checked).Select(Function(b) CType(b.Tag, ToolBase).Key).ToArray()
    End Function

    <Fact>
    Public Sub MovingTheCaret_BetweenCentredAndLeftLines_ChecksOneAlignmentButton()
        Dim doc As Form = Shown("RTFDocumentForm")
        Try
            Dim box As RichTextBox = Field(Of RichTextBox)(doc, "richTextBox1")
            box.Text = "centre me" & vbLf & "left line"
            box.Select(0, 0)
            AlignButtons(doc).First(Function(b) CType(b.Tag, ToolBase).Key = "Align Center").PerformClick()
            Assert.Equal(HorizontalAlignment.Center, box.SelectionAlignment)

            box.SelectionStart = box.Text.IndexOf("left")
            Assert.Equal({"Align Left"}, CheckedAlignments(doc, "Align Left"))
            box.SelectionStart = 2
            Assert.Equal({"Align Center"}, CheckedAlignments(doc, "Align Center"))
        Finally
            doc.Close()
        End Try
    End Sub

End Class
