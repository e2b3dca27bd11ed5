' Tests drive the mortgage calculator through its two grids and two buttons. The first grid is a
' one-row card holding the loan. The payment button computes the payment into that row, and the
' schedule button fills the second grid with a DataTable of payments. The schedule button should
' be enabled only after a successful payment calculation, and disabled again once a schedule is
' made or refused. A message box raised by the form would block a test, so tests that expect one
' start a WinForms Timer first. Its Tick runs inside the modal loop and closes, counts or reads
' every form other than the calculator.
Imports Infragistics.Win.UltraWinGrid
Imports MortgageCalculator_VB
Imports Xunit

Public Class FrmMortgageCalculatorTests

    ' The payment of a loan: principal * r / (1 - (1 + r)^-n), rounded to cents.
    Private Shared Function Expected(principal As Double, rate As Double, years As Integer, perYear As Integer) As Decimal
        ' r is the rate per period as a fraction. A 6.5 percent yearly rate paid 12 times a year
        ' gives r = 6.5 / 1200 ≈ 0.0054167.
        Dim r = rate / (perYear * 100)
        ' n = years * perYear. For 100000 over 15 years at 6.5 percent monthly, n = 180 and the
        ' payment rounds to 871.11.
        Return CDec(Math.Round(principal * r / (1 - Math.Pow(1 + r, -(years * perYear))), 2))
    End Function

    <Fact>
    Public Sub Load_ShowsTheLoanAsACard_WithCaptionsFromTheStrings()
        Dim form As New frmMortgageCalculator()
        Try
            form.Show()
            Dim band = form.grdCalcPayment.DisplayLayout.Bands(0)
            ' The single loan row is shown as a card rather than as a grid row.
            Assert.True(band.CardView)
            ' One card filling the grid right of the merged labels (AutoFit) and without a caption: its first line is the principal.
            Dim card = form.grdCalcPayment.Rows(0).GetUIElement().Rect
            ' The principal cell sits one pixel below the card's top, which holds only when the
            ' card has no caption area above its cells.
            Assert.Equal(card.Y + 1, form.grdCalcPayment.Rows(0).Cells("Principal").GetUIElement(Nothing, Nothing).Rect.Y)
            ' A right edge within 20 pixels of the client width shows that the card stretches
            ' across the grid.
            Assert.True(card.Right > form.grdCalcPayment.ClientSize.Width - 20)
            Assert.True(band.Columns("MonthlyInterest").Hidden)
            Assert.Equal("Term (years):", band.Columns("Term").Header.Caption)
            ' Payment uses the currency format string c.
            Assert.Equal("c", band.Columns("Payment").Format)
            ' The schedule button stays disabled until a payment has been calculated.
            Assert.False(form.cmdCalcPaymentSchedule.Enabled)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub CalculatePayment_ComputesTheFormulaPayment_AndAllowsTheSchedule()
        Dim form As New frmMortgageCalculator()
        Try
            form.Show()
            ' The row's starting loan must be 100000 at 6.5 percent over 15 years, monthly, for
            ' the expected value below to match.
            form.cmdCalculatePayment.PerformClick()
            Dim row = form.grdCalcPayment.Rows(0)
            Assert.Equal(Expected(100000, 6.5, 15, 12), CDec(row.Cells("Payment").Value))
            ' Exponent holds -(years * perYear), here -(15 * 12) = -180, the power used in the
            ' formula.
            Assert.Equal(-180.0, CDbl(row.Cells("Exponent").Value))
            Assert.True(form.cmdCalcPaymentSchedule.Enabled)
        Finally
            form.Close()
        End Try
    End Sub

    ' Types the text into the cell as the user does: a press on the cell puts it in edit mode, leaving edit mode writes it back.
    Private Shared Sub TypeInto(grid As UltraGrid, cell As UltraGridCell, text As String)
        ' The press lands 5 pixels inside the cell's top-left corner, so it hits the cell and not
        ' its border.
        Dim r = cell.GetUIElement(Nothing, Nothing).Rect
        ' OnMouseDown is protected on Control, so it is invoked by reflection. This delivers a
        ' left press the way a user's click would, putting the cell into edit mode.
        GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(grid, New Object() {New MouseEventArgs(MouseButtons.Left, 1, r.X + 5, r.Y + 5, 0)})
        ' In edit mode the grid hosts one TextBox as its editor. Single throws if the press did
        ' not start editing.
        grid.Controls.OfType(Of TextBox)().Single().Text = text
        ' Leaving edit mode commits the text to the cell, and that is where the column's limits
        ' are checked.
        grid.PerformAction(UltraGridAction.ExitEditMode)
    End Sub

    <Fact>
    Public Sub CalculatePayment_FollowsTheLoanTypedIntoTheGrid()
        Dim form As New frmMortgageCalculator()
        Try
            form.Show()
            Dim row = form.grdCalcPayment.Rows(0)
            ' Values are typed in rather than set through Value, so they pass the same checks a
            ' user's entry would.
            TypeInto(form.grdCalcPayment, row.Cells("Principal"), "250000")
            TypeInto(form.grdCalcPayment, row.Cells("Rate"), "4")
            TypeInto(form.grdCalcPayment, row.Cells("Term"), "30")
            form.cmdCalculatePayment.PerformClick()
            ' For this loan, r = 4 / 1200 and n = 30 * 12 = 360.
            Assert.Equal(Expected(250000, 4, 30, 12), CDec(row.Cells("Payment").Value))
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ValuesOutsideTheColumnLimits_AreRefusedWithTheGridsDataError()
        Dim form As New frmMortgageCalculator()
        Dim errors As New List(Of String)
        Dim boxes As Integer = 0
        ' On each tick the timer closes any open message box and counts it, so the data-error
        ' boxes do not block the typing below.
        Dim timer As New Timer() With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   ' ToList takes a copy first, because closing a form changes
                                   ' Application.OpenForms while it is being enumerated.
                                   For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot form).ToList()
                                       boxes += 1
                                       box.Close()
                                   Next
                               End Sub
        Try
            form.Show()
            AddHandler form.grdCalcPayment.Error, Sub(s, e)
                                                      ' Every refusal must arrive as a data error raised
                                                      ' by the grid.
                                                      Assert.Equal(ErrorType.Data, e.ErrorType)
                                                      errors.Add(e.ErrorText)
                                                  End Sub
            timer.Start()
            Dim row = form.grdCalcPayment.Rows(0)
            ' Each of the three values lies outside its column's limits, so each is refused and
            ' the cell keeps its old value.
            TypeInto(form.grdCalcPayment, row.Cells("Term"), "150")
            TypeInto(form.grdCalcPayment, row.Cells("Principal"), "-5000")
            TypeInto(form.grdCalcPayment, row.Cells("Rate"), "0")
            ' The refused cells still hold their starting values of 15, 100000 and 6.5.
            Assert.Equal(15, CInt(row.Cells("Term").Value))
            Assert.Equal(100000D, CDec(row.Cells("Principal").Value))
            Assert.Equal(6.5D, CDec(row.Cells("Rate").Value))
            Assert.Equal(3, errors.Count)
            ' The term's error text mentions 100, the bound that 150 broke. The value 100 itself
            ' is accepted at the end of the test.
            Assert.Contains("100", errors(0))
            ' One message box appears per refused value.
            Assert.Equal(3, boxes)
            ' A term within the limits is taken.
            TypeInto(form.grdCalcPayment, row.Cells("Term"), "100")
            Assert.Equal(100, CInt(row.Cells("Term").Value))
        Finally
            timer.Dispose()
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub CalculateSchedule_ListsEveryPaymentUntilThePrincipalIsPaid()
        Dim form As New frmMortgageCalculator()
        Try
            form.Show()
            Dim row = form.grdCalcPayment.Rows(0)
            ' A one-year term keeps the schedule to about twelve monthly payments.
            row.Cells("Term").Value = 1
            form.cmdCalculatePayment.PerformClick()
            form.cmdCalcPaymentSchedule.PerformClick()
            ' The schedule grid is bound to a DataTable, which is read back here.
            Dim schedule = DirectCast(form.grdPaymentSchedule.DataSource, DataTable)
            ' Twelve payments of the rounded payment, and a last one of the cents left by the rounding.
            Assert.InRange(schedule.Rows.Count, 12, 13)
            ' The last row must bring the remaining principal to exactly zero.
            Assert.Equal(0D, CDec(schedule.Rows(schedule.Rows.Count - 1)("PrincipalRemaining")))
            ' The principal parts must add back up to the full 100000 loan. The sum is rounded to
            ' cents so that tiny fractions do not break the comparison.
            Assert.Equal(100000D, Math.Round(schedule.Rows.Cast(Of DataRow)().Sum(Function(r) CDec(r("PrincipalPayment"))), 2))
            ' The first payment falls on the 15th of its month.
            Assert.Equal(15, CDate(schedule.Rows(0)("PaymentDate")).Day)
            ' The share of principal in each payment is a column formula of the schedule grid.
            Dim first = schedule.Rows(0)
            Dim share = CDbl(first("PrincipalPayment")) / (CDbl(first("Interest")) + CDbl(first("PrincipalPayment")))
            ' PrincipalPercentage is a fraction compared to five decimals, and the p format shows
            ' it as a percentage.
            Assert.Equal(share, CDbl(first("PrincipalPercentage")), 5)
            Assert.Equal("p", form.grdPaymentSchedule.DisplayLayout.Bands(0).Columns("PrincipalPercentage").Format)
            ' Once the schedule is made, the button is disabled until the next payment
            ' calculation.
            Assert.False(form.cmdCalcPaymentSchedule.Enabled)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub CalculatePayment_WithNoPrincipal_SaysThePaymentCannotBeCalculated()
        Dim form As New frmMortgageCalculator()
        Dim message As String = Nothing
        Dim timer As New Timer() With {.Interval = 200}
        Try
            form.Show()
            ' With a zero principal, no payment can be calculated.
            form.grdCalcPayment.Rows(0).Cells("Principal").Value = 0D
            AddHandler timer.Tick, Sub()
                                       ' The first form other than the calculator is taken to be
                                       ' the message box. The timer stops once the box is found,
                                       ' so later ticks do nothing.
                                       Dim box = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f IsNot form)
                                       If box IsNot Nothing Then
                                           timer.Stop()
                                           ' The texts of the box's controls are joined, but the
                                           ' test asserts only that some message was shown.
                                           message = String.Join(" ", box.Controls.Cast(Of Control)().Select(Function(c) c.Text))
                                           box.Close()
                                       End If
                                   End Sub
            timer.Start()
            form.cmdCalculatePayment.PerformClick()
            ' message stays Nothing if no box appeared during the click.
            Assert.NotNull(message)
            Assert.False(form.cmdCalcPaymentSchedule.Enabled)
        Finally
            timer.Dispose()
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ScheduleAfterPrincipalEdit_SaysToCalculateAgain()
        Dim form As New frmMortgageCalculator()
        Dim boxes As Integer = 0
        Dim timer As New Timer() With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot form).ToList()
                                       boxes += 1
                                       box.Close()
                                   Next
                               End Sub
        Try
            form.Show()
            form.cmdCalculatePayment.PerformClick()
            ' A larger loan typed in after the payment was calculated: the old payment is below the interest.
            form.grdCalcPayment.Rows(0).Cells("Principal").Value = 1000000D
            ' The timer starts only now, so only boxes raised by the schedule click are counted.
            timer.Start()
            form.cmdCalcPaymentSchedule.PerformClick()
            ' Exactly one message box refuses the schedule.
            Assert.Equal(1, boxes)
            ' The schedule table stays empty rather than listing payments that would never pay off
            ' the loan.
            Assert.Equal(0, DirectCast(form.grdPaymentSchedule.DataSource, DataTable).Rows.Count)
            Assert.False(form.cmdCalcPaymentSchedule.Enabled)
        Finally
            timer.Dispose()
            form.Close()
        End Try
    End Sub

End Class
