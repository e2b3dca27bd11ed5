' Tests a balance-sheet form whose grid Balance column and total labels are computed by an
' UltraCalcManager. They cover the values after load, recalculation after edits, rows added
' through the add row, formulas with relative and whole-column references, the manager's
' FormatValue handling, and input checks on the starting-balance editor and the grid cells.
' Protected members stand in for real input and are invoked through reflection. Tests that compare
' currency text switch to en-US and restore the culture in Finally.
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
        ' The args carry the control, the value wrapped as an UltraCalcValue, and the raw value.
        ' The test returns e so callers can read the Value the form's handler left in it.
        Dim e As New FormatValueEventArgs(control, New UltraCalcValue(value), value)
        Dim onFormatValue = GetType(UltraCalcManager).GetMethod("OnFormatValue", BindingFlags.Instance Or BindingFlags.NonPublic)
        onFormatValue.Invoke(form.ultraCalcManager1, New Object() {e})
        Return e
    End Function

    <Fact>
    Public Sub Load_ComputesTheBalancesAndTotals_AndAChangeRecomputesThem()
        Dim culture = Thread.CurrentThread.CurrentCulture
        Dim form As New frmBalanceSheet()
        Try
            Thread.CurrentThread.CurrentCulture = CultureInfo.GetCultureInfo("en-US")
            form.Show()
            Application.DoEvents()
            Dim rows = form.ugBalanceSheet.Rows
            ' The figures imply a starting balance of 3000 and a first row with 500 received and
            ' 205 paid: 3000 + 500 − 205 = 3295. The last balance is 3000 + 4926 − 4559 = 3367,
            ' and the labels show the column totals and that last balance.
            Assert.Equal(3295D, CDec(rows(0).Cells("Balance").Value))
            Assert.Equal(3367D, CDec(rows(9).Cells("Balance").Value))
            Assert.Equal("$4,926.00", form.ulReceivable.Text)
            Assert.Equal("$4,559.00", form.ulPayable.Text)
            Assert.Equal("$3,367.00", form.ulCurrentBalance.Text)

            ' Row 0's Received goes from 500 to 600, so the receivable rises by 100 to 5026, and
            ' the starting balance becomes 1000. Row 0 is then 1000 + 600 − 205 = 1395, and the
            ' last row is 1000 + 5026 − 4559 = 1467. Both edits recompute without calling ReCalc.
            rows(0).Cells("Received").Value = 600D
            form.uceStartingBalance.Value = 1000D
            Assert.Equal(1395D, CDec(rows(0).Cells("Balance").Value))
            Assert.Equal(1467D, CDec(rows(9).Cells("Balance").Value))
            Assert.Equal("$5,026.00", form.ulReceivable.Text)
            Assert.Equal("$1,467.00", form.ulCurrentBalance.Text)
        Finally
            Thread.CurrentThread.CurrentCulture = culture
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ReceivedThenPaymentInTheAddRow_AddsOneRow_WhoseBalanceFollowsEachValue()
        ' No culture switch is needed here because only decimal values are compared.
        Dim form As New frmBalanceSheet()
        Try
            form.Show()
            Application.DoEvents()
            Dim grid = form.ugBalanceSheet
            Dim mouseDown = GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic)
            ' The add row's cell elements give rectangles inside the grid, and a left click 5
            ' pixels in starts editing that cell. Both rectangles are measured before anything is
            ' committed.
            Dim received = grid.Rows.TemplateAddRow.Cells("Received").GetUIElement(Nothing, Nothing).Rect
            Dim payment = grid.Rows.TemplateAddRow.Cells("Payment").GetUIElement(Nothing, Nothing).Rect

            mouseDown.Invoke(grid, New Object() {New MouseEventArgs(MouseButtons.Left, 1, received.X + 5, received.Y + 5, 0)})
            ' While a cell is in edit mode, the grid hosts one TextBox child. Its text is set and
            ' ExitEditMode commits it, so 300 received turns the add row into real row 10 with
            ' balance 3367 + 300 = 3667.
            grid.Controls.OfType(Of TextBox)().Single().Text = "300"
            grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.ExitEditMode)
            Dim added = grid.Rows(10)
            Assert.Equal(3667D, CDec(added.Cells("Balance").Value))

            ' The click at the Payment position is expected to land on the row just added. Payment
            ' 100 gives 3667 − 100 = 3567, and the count stays at 11, so the second entry adds no
            ' further row.
            mouseDown.Invoke(grid, New Object() {New MouseEventArgs(MouseButtons.Left, 1, payment.X + 5, payment.Y + 5, 0)})
            grid.Controls.OfType(Of TextBox)().Single().Text = "100"
            grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.ExitEditMode)

            Assert.Equal(11, grid.Rows.Count)
            Assert.Equal(100D, CDec(added.Cells("Payment").Value))
            Assert.Equal(3567D, CDec(added.Cells("Balance").Value))
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub FormulaReferences_OtherRows_WholeColumns_NamedValues_AndManualFrequency()
        Dim culture = Thread.CurrentThread.CurrentCulture
        Dim form As New frmBalanceSheet()
        Try
            Thread.CurrentThread.CurrentCulture = CultureInfo.GetCultureInfo("en-US")
            form.Show()
            Dim rows = form.ugBalanceSheet.Rows
            ' [Key(1)] is the row below (#REF! past the last row, which IsError detects); [Key(*)] the whole column.
            form.ugBalanceSheet.DisplayLayout.Bands(0).Columns("Balance").Formula = "IF(IsError([Received(1)]), -1, [Received(1)]) + sum([Payment(*)])"
            ' Row 0 gets row 1's Received, 498, plus the sum of all payments, 4559. Row 9 has no
            ' row below, so its reference is an error and IsError gives −1.
            Assert.Equal(498D + 4559D, CDec(rows(0).Cells("Balance").Value))
            Assert.Equal(-1D + 4559D, CDec(rows(9).Cells("Balance").Value))

            ' A control's formula reads a grid column ([//grid/band/column(*)]) and a named value; Manual waits for ReCalc.
            form.ultraCalcManager1.NamedReferences.Add("Rate", "2")
            form.ultraCalcManager1.CalcFrequency = CalcFrequency.Manual
            ' The label's formula takes the largest payment in the grid column and multiplies it
            ' by the named value Rate.
            form.ultraCalcManager1.GetCalcSettings(form.ulPayable).Formula = "max( [//ugBalanceSheet/Band 0/Payment(*)] ) * [//Rate]"
            ' With Manual frequency the label still shows $4,559.00 after the edit. After ReCalc
            ' it shows 2000 × 2 = 4000, and the Balance formula's payment sum becomes 4559 − 205 +
            ' 2000 = 6354.
            rows(0).Cells("Payment").Value = 2000D
            Assert.Equal("$4,559.00", form.ulPayable.Text)
            form.ultraCalcManager1.ReCalc()
            Assert.Equal("$4,000.00", form.ulPayable.Text)
            Assert.Equal(498D + 6354D, CDec(rows(0).Cells("Balance").Value))
        Finally
            Thread.CurrentThread.CurrentCulture = culture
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
            ' A value for a total label comes back as currency text; under en-US, "4926" becomes
            ' "$4,926.00".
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
            ' The starting-balance editor is not a total label, so "3000" passes unchanged. An
            ' error value comes back as the very same object (Assert.Same).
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
            ' A total value that is not a number becomes an UltraCalcErrorValue with code Num, and
            ' the original text is kept as its ErrorValue.
            Dim e = RaiseFormatValue(form, form.ulCurrentBalance, "n/a")
            Dim result = Assert.IsType(Of UltraCalcErrorValue)(e.Value)
            Assert.Equal(UltraCalcErrorCode.Num, result.Code)
            Assert.Equal("n/a", result.ErrorValue)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub LettersTypedIntoTheStartingBalance_AreRefused_SoTheBoxShowsTheBalanceTheFiguresUse()
        Dim form As New frmBalanceSheet()
        Try
            form.Show()
            Application.DoEvents()
            Dim box = form.uceStartingBalance
            ' Everything is selected first so the typed characters replace the current text
            ' instead of being added to it.
            box.SelectAll()
            ' Each character reaches the box as the keyboard sends it (WM_CHAR); the box puts in what isn't refused.
            For Each c In "abc1000"
                ' &H102 is WM_CHAR, with the character code in wParam. The letters must be refused
                ' and the digits accepted, which leaves "1000".
                GetType(TextBox).GetMethod("WndProc", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(box, New Object() {Message.Create(box.Handle, &H102, New IntPtr(AscW(c)), IntPtr.Zero)})
            Next
            Assert.Equal("1000", box.Text)
            ' Leaving the box commits its text. With 1000 as the starting balance, row 0 becomes
            ' 1000 + 500 − 205 = 1295.
            GetType(Control).GetMethod("OnLeave", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(box, New Object() {EventArgs.Empty})
            Assert.Equal(1295D, CDec(form.ugBalanceSheet.Rows(0).Cells("Balance").Value))
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub StartingBalanceClearedAndLeft_ShowsAgainTheBalanceTheFiguresUse()
        Dim form As New frmBalanceSheet()
        Try
            form.Show()
            Application.DoEvents()
            Dim box = form.uceStartingBalance
            ' The value is set to 123.45 and the text then cleared. Leaving must restore the text
            ' from the value, and row 0 becomes 123.45 + 295 = 418.45.
            box.Value = 123.45D
            box.Text = ""
            GetType(Control).GetMethod("OnLeave", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(box, New Object() {EventArgs.Empty})
            Assert.Equal("123.45", box.Text)
            Assert.Equal(418.45D, CDec(form.ugBalanceSheet.Rows(0).Cells("Balance").Value))
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub TextThatIsNoAmountInAPaymentCell_ShowsTheGridsMessage_AndKeepsThePayment()
        Dim form As New frmBalanceSheet()
        Try
            form.Show()
            Application.DoEvents()
            Dim grid = form.ugBalanceSheet
            Dim payment = grid.Rows(0).Cells("Payment")
            grid.ActiveCell = payment
            grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode)
            ' "abc" cannot be read as an amount, so committing it makes the grid show a message
            ' box. The Idle handler reads the box's text from its private msgbox_text field and
            ' closes it.
            grid.Controls.OfType(Of TextBox)().Single().Text = "abc"

            Dim message As String = Nothing
            Dim answer As EventHandler = Sub(s, e)
                                             Dim box = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm")
                                             If box Is Nothing OrElse Not box.Visible Then Return
                                             message = CStr(box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(box))
                                             box.Close()
                                         End Sub
            ' This handler never removes itself, so Finally removes it even when ExitEditMode
            ' throws.
            AddHandler Application.Idle, answer
            Try
                grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.ExitEditMode)
            Finally
                RemoveHandler Application.Idle, answer
            End Try

            Assert.StartsWith("The value could not be saved: 'abc'", message)
            ' The refused text leaves row 0's payment at its loaded 205.
            Assert.Equal(205D, CDec(payment.Value))
        Finally
            form.Close()
        End Try
    End Sub

End Class
