Imports System.IO
Imports System.Reflection
Imports Infragistics.Samples
Imports Infragistics.Win.UltraWinEditors.UltraWinCalc
Imports Infragistics.Win.UltraWinExplorerBar
Imports Xunit

' The calculator takes no digit past the longest number it holds, so a number typed too long keeps its digits so far
' rather than counting as 0.
Public Class LongNumberTests

    <Fact>
    Public Sub ThirtyNines_PlusOne_GivesTheNumberKeptPlusOne()
        Dim previous = Environment.CurrentDirectory
        Environment.CurrentDirectory = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Images")
        Dim form As New SampleForm()
        Try
            form.Show()
            Dim bar = Find(Of UltraExplorerBar)(form, "ultraExplorerBar1")
            bar.SelectedGroup = bar.Groups(2)
            Application.DoEvents()
            Dim calculator = bar.Groups(2).Container.Controls.OfType(Of UltraCalculator)().Single()
            For Each c In New String("9"c, 30) & "+1" & vbCr
                GetType(UltraCalculator).GetMethod("OnKeyPress", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(calculator, {New KeyPressEventArgs(c)})
            Next
            Assert.Equal("1" & New String("0"c, 28), calculator.Text)
        Finally
            form.Close()
            Environment.CurrentDirectory = previous
        End Try
    End Sub
End Class
