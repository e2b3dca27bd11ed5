' Tests deleting a row on the balance sheet. The Delete key is fed to the grid's protected
' OnKeyDown, and the confirmation box that follows is answered Yes from an Application.Idle
' handler. The test then checks the data source's row count and the receivable total. The culture
' is set to en-US for the currency text and restored in Finally.
Imports System.Globalization
Imports System.Linq
Imports System.Reflection
Imports System.Threading
Imports Balance_Sheet_VB
Imports Xunit

Public Class DeleteRowTests

    ' Delete on the third row, answered Yes, takes its item out of the data source and the totals.
    <Fact>
    Public Sub DeleteOnARow_AskedYes_TakesItOutOfTheDataSource()
        Dim culture = Thread.CurrentThread.CurrentCulture
        Dim form As New frmBalanceSheet()
        Try
            Thread.CurrentThread.CurrentCulture = CultureInfo.GetCultureInfo("en-US")
            form.Show()
            Application.DoEvents()
            form.ugBalanceSheet.ActiveRow = form.ugBalanceSheet.Rows(2)
            ' answer is declared before it is assigned so the lambda can remove itself from
            ' Application.Idle. It waits until a form whose type is named MessageBoxForm is open
            ' and visible, then clicks the button whose text reads Yes once any & accelerator mark
            ' is dropped.
            Dim answer As EventHandler = Nothing
            answer = Sub(s, e)
                         Dim box As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm")
                         If box Is Nothing OrElse Not box.Visible Then Return
                         RemoveHandler Application.Idle, answer
                         box.Controls.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = "Yes").PerformClick()
                     End Sub
            AddHandler Application.Idle, answer
            ' The message box is modal, so this call does not return until the box closes. While
            ' it is open, its own message loop keeps raising Idle, and that is how answer reaches
            ' the Yes button.
            GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form.ugBalanceSheet, New Object() {New KeyEventArgs(Keys.Delete)})
            ' Removing the handler again covers the case where no box appeared and answer never
            ' removed itself.
            RemoveHandler Application.Idle, answer
            ' Ten rows were loaded and one remains deleted. The receivable falls from 4926 to
            ' 4456, so the third row had 470 received.
            Assert.Equal(9, form.ultraDataSource1.Rows.Count)
            Assert.Equal("$4,456.00", form.ulReceivable.Text)
        Finally
            form.Close()
            Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

End Class
