Imports System.IO
Imports System.Reflection
Imports Infragistics.Samples
Imports Infragistics.Win.UltraWinEditors.UltraWinCalc
Imports Infragistics.Win.UltraWinExplorerBar
Imports Xunit

Public Class CalculatorKeysTests

    ' Messages handed to the control as Mono's message loop hands them on: first to PreProcessMessage (dialog keys), then to its WndProc.
    Private Shared Sub Send(control As Control, ParamArray messages As Integer()())
        For Each m In messages
            Dim sent = Message.Create(control.Handle, m(0), New IntPtr(m(1)), New IntPtr(m(2)))
            If Not control.PreProcessMessage(sent) Then GetType(Control).GetMethod("WndProc", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(control, {sent})
        Next
    End Sub

    <Fact>
    Public Sub EnterAfterMousePresses_WorksOutTheResult()
        Dim previous = Environment.CurrentDirectory
        Environment.CurrentDirectory = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Images")
        Dim form As New SampleForm()
        Try
            form.Show()
            Dim bar = Find(Of UltraExplorerBar)(form, "ultraExplorerBar1")
            bar.SelectedGroup = bar.Groups(2)
            Application.DoEvents()
            Dim calculator = bar.Groups(2).Container.Controls.OfType(Of UltraCalculator)().Single()
            For Each key In {"C", "6", "*", "7"}
                ' A left press and release in the key, as the mouse gives them.
                Send(calculator.Controls.OfType(Of Button)().Single(Function(b) b.Text = key), {&H201, 1, 5 << 16 Or 5}, {&H202, 0, 5 << 16 Or 5})
            Next
            ' Enter pressed and let go, in the control that has the keyboard.
            Dim focused = form.ActiveControl
            While TypeOf focused Is ContainerControl
                focused = DirectCast(focused, ContainerControl).ActiveControl
            End While
            Send(focused, {&H100, Keys.Enter, 0}, {&H102, 13, 0}, {&H101, Keys.Enter, 0})
            Assert.Equal("42", calculator.Text)
        Finally
            form.Close()
            Environment.CurrentDirectory = previous
        End Try
    End Sub
End Class
