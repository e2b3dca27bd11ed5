' Drives the sample form's calculator with key presses alone. The form is shown from the Images
' folder, and the calculator's group is selected so that its container holds the control. Each
' character then goes through the protected OnKeyPress by reflection. An overflowing product must
' show Overflow, and the next sum must still work it out normally.
Imports System.IO
Imports System.Reflection
Imports Infragistics.Samples
Imports Infragistics.Win.UltraWinEditors.UltraWinCalc
Imports Infragistics.Win.UltraWinExplorerBar
Imports Xunit

Public Class CalculatorOverflowTests

    ' Keys typed into the calculator, as the keyboard hands them to it (Enter is "=").
    Private Shared Sub TypeKeys(calculator As UltraCalculator, keys As String)
        For Each c In keys
            ' Each character becomes a key press of its own, so vbCr reaches the calculator as
            ' Enter.
            GetType(UltraCalculator).GetMethod("OnKeyPress", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(calculator, {New KeyPressEventArgs(c)})
        Next
    End Sub

    <Fact>
    Public Sub AProductPastTheNumberRange_ShowsAnError_AndTheNextSumStartsAfresh()
        Dim previous = Environment.CurrentDirectory
        Environment.CurrentDirectory = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Images")
        Dim form As New SampleForm()
        Try
            form.Show()
            Dim bar = Find(Of UltraExplorerBar)(form, "ultraExplorerBar1")
            bar.SelectedGroup = bar.Groups(2)
            Application.DoEvents()
            Dim calculator = bar.Groups(2).Container.Controls.OfType(Of UltraCalculator)().Single()
            TypeKeys(calculator, "99999999999999999*99999999999999999" & vbCr)
            Assert.Equal("Overflow", calculator.Text)
            ' This is typed straight after the error, with no clear key first.
            TypeKeys(calculator, "6*7" & vbCr)
            Assert.Equal("42", calculator.Text)
        Finally
            form.Close()
            Environment.CurrentDirectory = previous
        End Try
    End Sub
End Class
