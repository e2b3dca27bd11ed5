Imports System.Globalization
Imports System.Reflection
Imports System.Threading
Imports Balance_Sheet_VB
Imports Infragistics.Win.CalcEngine
Imports Infragistics.Win.UltraWinCalcManager
Imports Xunit

Public Class FrmBalanceSheetTests

    ' Raises the calc manager's FormatValue event the way the manager does for a formula result.
    Private Shared Function RaiseFormatValue(form As frmBalanceSheet, control As Control, value As Object) As FormatValueEventArgs
        Dim e As New FormatValueEventArgs(control, New UltraCalcValue(value), value)
        Dim onFormatValue = GetType(UltraCalcManager).GetMethod("OnFormatValue", BindingFlags.Instance Or BindingFlags.NonPublic)
        onFormatValue.Invoke(form.ultraCalcManager1, New Object() {e})
        Return e
    End Function

    <Fact>
    Public Sub Load_GivesTheGridAndTheTotalsTheirFormulas()
        Dim form As New frmBalanceSheet()
        Try
            form.Show()
            Application.DoEvents()
            Dim band = form.ugBalanceSheet.DisplayLayout.Bands(0)
            Assert.Equal(10, form.ugBalanceSheet.Rows.Count)
            Assert.Equal("IF( IsError( [Balance(-1)]), [//StartingBalance], [Balance(-1)]) + [Received] - [Payment]", band.Columns("Balance").Formula)
            Assert.Equal("c", band.Columns("Received").Format)
            Dim starting = form.ultraCalcManager1.GetCalcSettings(form.uceStartingBalance)
            Assert.Equal("StartingBalance", starting.Alias)
            Assert.Equal("Value", starting.PropertyName)
            Dim receivable = form.ultraCalcManager1.GetCalcSettings(form.ulReceivable)
            Assert.Equal("sum( [//ugBalanceSheet/Band 0/Received] )", receivable.Formula)
            Assert.Equal("Text", receivable.PropertyName)
            Assert.Equal("[//StartingBalance] + (  [//Receivable] -  [//Payable] )", form.ultraCalcManager1.GetCalcSettings(form.ulCurrentBalance).Formula)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub FormatValue_ShowsATotalAsCurrency()
        Dim culture = Thread.CurrentThread.CurrentCulture
        Dim form As New frmBalanceSheet()
        Try
            Thread.CurrentThread.CurrentCulture = CultureInfo.GetCultureInfo("en-US")
            form.Show()
            Dim e = RaiseFormatValue(form, form.ulReceivable, "4926")
            Assert.Equal("$4,926.00", e.Value)
        Finally
            Thread.CurrentThread.CurrentCulture = culture
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub FormatValue_LeavesOtherControlsAndErrorsAsTheyAre()
        Dim form As New frmBalanceSheet()
        Try
            form.Show()
            Assert.Equal("3000", RaiseFormatValue(form, form.uceStartingBalance, "3000").Value)
            Dim errorValue As New UltraCalcErrorValue(UltraCalcErrorCode.Reference)
            Assert.Same(errorValue, RaiseFormatValue(form, form.ulPayable, errorValue).Value)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub FormatValue_TurnsATotalThatIsNoNumberIntoAnError()
        Dim form As New frmBalanceSheet()
        Try
            form.Show()
            Dim e = RaiseFormatValue(form, form.ulCurrentBalance, "n/a")
            Dim result = Assert.IsType(Of UltraCalcErrorValue)(e.Value)
            Assert.Equal(UltraCalcErrorCode.Num, result.Code)
            Assert.Equal("n/a", result.ErrorValue)
        Finally
            form.Close()
        End Try
    End Sub

End Class
