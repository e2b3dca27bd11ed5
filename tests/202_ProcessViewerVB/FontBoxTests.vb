Imports ProcessViewer_VB
Imports Xunit

Public Class FontBoxTests

    Private Shared Iterator Function All(parent As Control) As IEnumerable(Of Control)
        For Each child As Control In parent.Controls
            Yield child
            For Each inner In All(child)
                Yield inner
            Next
        Next
    End Function

    ' Load puts the form's font into the Format toolbar's boxes (set on the toolbar's tools, shown by the manager's).
    <Fact>
    Public Sub Load_ShowsTheFormsFontInTheFormatToolbar()
        Dim form As New Form1()
        Try
            form.timer1.Enabled = False
            form.Show()
            form.timer1.Enabled = False
            Dim boxes = Function() All(form).OfType(Of ToolStrip)().SelectMany(Function(s) s.Items.OfType(Of ToolStripComboBox)()).ToArray()
            ' The manager shows its tools' values when the application is idle: wait for the font's name to show.
            Dim waited = Stopwatch.StartNew()
            Do
                Application.DoEvents()
            Loop Until boxes().Any(Function(b) b.Text = form.Font.Name) OrElse waited.ElapsedMilliseconds > 10000
            Assert.Equal({form.Font.Name, form.Font.Size.ToString()}, boxes().Select(Function(b) b.Text).ToArray())
        Finally
            form.timer1.Enabled = False
            form.timer1.Dispose()
            form.Close()
        End Try
    End Sub

End Class
