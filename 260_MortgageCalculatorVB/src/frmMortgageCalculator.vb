Imports System.ComponentModel
Imports System.Globalization
Imports System.Resources
Imports System.Text
Imports Infragistics.Shared
Imports Infragistics.Win
Imports Infragistics.Win.AppStyling
Imports Infragistics.Win.CalcEngine
Imports Infragistics.Win.UltraWinCalcManager
Imports Infragistics.Win.UltraWinGrid
Public Class frmMortgageCalculator

#Region "Class specific variables"
    Private _calcDataTable As DataTable = Nothing

    Private _paymentDataTable As DataTable = Nothing

    Private isFirstActivation As Boolean = False

#End Region ' Class specific variables

#Region "Entry Point Main Method"

    ''' <summary>
    ''' The main entry point for the application. 
    ''' </summary>
    <STAThread()> _
    Shared Sub Main()
        System.Windows.Forms.Application.Run(New frmMortgageCalculator())
    End Sub 'Main

#End Region ' Entry Point Main Method

    ''' <summary>
    ''' The calc manager is set to manual frequency, so no formula in either grid is evaluated
    ''' until ReCalc is called. Every handler that changes data therefore calls ReCalc itself.
    ''' </summary>
    Public Sub New()
        '
        ' Required for Windows Form Designer support
        '

        Me.InitializeComponent()

        Dim style As GetStyleLibrary = New GetStyleLibrary()
        Infragistics.Win.AppStyling.StyleManager.Load(style.GetIsl())

        'Set the DataSource for the calc payment grid
        Me.grdCalcPayment.DataSource = Me.CalcDataTable

        'Set the calc frequency
        Me.UltraCalcManager1.CalcFrequency = CalcFrequency.Manual

        'Set the calc manager
        Me.grdCalcPayment.CalcManager = Me.UltraCalcManager1

    End Sub 'New

#Region "Event Handlers"

    Private Sub grdCalcPayment_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grdCalcPayment.InitializeLayout

        Dim grid As UltraGrid = CType(sender, UltraGrid)

        If grid Is Nothing Then Return

        'Set style properties for the grid
        Dim band As UltraGridBand = e.Layout.Bands(0)

        'Add captions for the calc table fields
        ' Change these translatable strings accordingly.
        Dim resourceManager As Resources.ResourceManager = New Resources.ResourceManager("MortgageCalculator_VB.Strings", System.Reflection.Assembly.GetExecutingAssembly())
        Dim dollarSign As String = System.Globalization.CultureInfo.CurrentCulture.NumberFormat.CurrencySymbol

        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            Dim column As UltraGridColumn = e.Layout.Bands(0).Columns(i)
            Select Case column.Key
                Case "Principal"
                    column.Header.Caption = resourceManager.GetString("Principal") + " (" + dollarSign + "):"
                Case "Rate"
                    column.Header.Caption = resourceManager.GetString("InterestRate") + ":"
                Case "Amortization"
                    column.Header.Caption = resourceManager.GetString("Amortization") + ":"
                Case "Term"
                    column.Header.Caption = resourceManager.GetString("Term") + ":"
                Case "PaymentsPerYear"
                    column.Header.Caption = resourceManager.GetString("Payments") + ":"
                Case "Payment"
                    column.Header.Caption = resourceManager.GetString("CalculatedPayment") + " (" + dollarSign + "):"
            End Select
            ' These intermediate columns are hidden but must stay in the band, because the
            ' Payment formula refers to them.
            If column.Key.Equals("MonthlyInterest") Or column.Key.Equals("Exponent") Then
                column.Hidden = True
            End If
            If column.Key.Equals("Payment") Then
                column.CellAppearance.ForeColor = Color.Red
                column.CellAppearance.FontData.Bold = DefaultableBoolean.True
                column.Format = "c"
            End If
        Next

        ' Term stays between 1 and 100 years, so the exponent is never zero.
        band.Columns("Term").MinValue = 1
        band.Columns("Term").MaxValue = 100
        ' A value of at least one keeps the per-period rate formula from dividing by zero.
        band.Columns("PaymentsPerYear").MinValue = 1
        band.Columns("Principal").MinValueExclusive = 0
        ' A rate of zero would make the payment formula divide by 1 - 1^-n = 0.
        band.Columns("Rate").MinValueExclusive = 0

        band.CardView = True
        band.CardSettings.AutoFit = True
        band.CardSettings.AllowLabelSizing = False
        band.CardSettings.ShowCaption = False
        band.CardSettings.CardScrollbars = CardScrollbars.None
        band.Override.CardAreaAppearance.BackColor = Office2003Colors.OutlookNavPaneLabelItemGradientLight
        band.Override.CardAreaAppearance.BackColor2 = Office2003Colors.OutlookNavPaneLabelItemGradientDark
        band.Override.CardAreaAppearance.BackGradientStyle = GradientStyle.Vertical
        band.Override.HeaderAppearance.BackColor = Color.Transparent
        band.Override.HeaderAppearance.ForeColor = Office2003Colors.ToolBorder
        band.Override.HeaderAppearance.TextHAlign = HAlign.Right
        band.Override.BorderStyleCardArea = UIElementBorderStyle.None
        band.Override.BorderStyleCell = UIElementBorderStyle.None
        band.Override.BorderStyleRow = UIElementBorderStyle.None

        'Set the formulas
        band.Columns("MonthlyInterest").Formula = "[Rate] / ([PaymentsPerYear] * 100)"
        ' This is the negative count of payments, for example 15 * 12 * -1 = -180. It feeds
        ' POWER in the payment formula.
        band.Columns("Exponent").Formula = "([Term] * [PaymentsPerYear]) * -1"

        Dim sbFormula As New StringBuilder(256)
        sbFormula.Append("ROUND( ")
        sbFormula.Append("[Principal] * ")
        sbFormula.Append("( ")
        sbFormula.Append("[MonthlyInterest]")
        sbFormula.Append(" / ")
        sbFormula.Append("(1 - POWER([MonthlyInterest] + 1, [Exponent]))")
        sbFormula.Append(" )")
        sbFormula.Append(", 2 )")
        ' This is the annuity payment P * r / (1 - (1 + r)^-n), rounded to cents. For the
        ' default row, 100000 at 6.5% over 15 years with 12 payments gives about 871.11.
        band.Columns("Payment").Formula = sbFormula.ToString()
    End Sub 'grdCalcPayment_InitializeLayout


#Region "Constructing the Calculation DataTable"
    ''' <summary>
    ''' Holds the CalcDataTable instance.
    ''' </summary>
    Private ReadOnly Property CalcDataTable() As DataTable
        Get
            ' The table is created once per form. The constructor binds it before the layout
            ' handler sets the formulas.
            If Me._calcDataTable Is Nothing Then
                Me._calcDataTable = New DataTable("MortgageCalculator")

                ' Construct the columns for the calc datatable
                Me._calcDataTable.Columns.Add("Principal", GetType(Decimal))
                Me._calcDataTable.Columns.Add("Rate", GetType(Decimal))
                Me._calcDataTable.Columns.Add("Term", GetType(Integer))
                Me._calcDataTable.Columns.Add("PaymentsPerYear", GetType(Integer))
                Me._calcDataTable.Columns.Add("Payment", GetType(Decimal))
                Me._calcDataTable.Columns.Add("MonthlyInterest", GetType(Decimal))
                Me._calcDataTable.Columns.Add("Exponent", GetType(Double))
                ' Add a single row of data to the DataTable
                Dim newValues As Object() = New Object(6) {100000, 6.5, 15, 12, 0, 0F, 0F}

                Me._calcDataTable.Rows.Add(newValues)
            End If
            Return Me._calcDataTable
        End Get
    End Property
#End Region 'Constructing the Calculation DataTable

#Region "Constructing the Payment Schedule Table"

    ''' <summary>
    ''' Holds the PaymentDataTable instance.
    ''' </summary>
    Private ReadOnly Property PaymentDataTable() As DataTable
        Get
            ' The same table instance is reused; its rows are cleared and refilled rather than
            ' the table being replaced.
            If Me._paymentDataTable Is Nothing Then
                Me._paymentDataTable = New DataTable("PaymentSchedule")
                ' Construct the columns for the payment schedule
                Me._paymentDataTable.Columns.Add("PaymentDate", GetType(DateTime))
                Me._paymentDataTable.Columns.Add("Interest", GetType(Decimal))
                Me._paymentDataTable.Columns.Add("PrincipalPayment", GetType(Decimal))
                Me._paymentDataTable.Columns.Add("PrincipalPercentage", GetType(Double))
                Me._paymentDataTable.Columns.Add("PrincipalRemaining", GetType(Decimal))
            End If
            Return Me._paymentDataTable
        End Get
    End Property

#End Region 'Constructing the Payment Schedule Table

#Region "EventArgs handlers and UI-invoked actions (or callbacks)"

    Private Sub cmdCalculatePayment_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCalculatePayment.Click

        ' Null out the data source for the grdPaymentSchedule when the calculate payment
        ' button is clicked, so that a schedule generated for earlier values is not shown
        ' next to a newly calculated payment. The schedule has to be generated again.
        Me.grdPaymentSchedule.DataSource = Nothing

        ' Re-Calculate
        UltraCalcManager1.ReCalc()

        ' Ensure the calc'd value is valid. If not, display msg to user and return.
        Dim resourceManager As Resources.ResourceManager = New Resources.ResourceManager("MortgageCalculator_VB.Strings", System.Reflection.Assembly.GetExecutingAssembly())

        ' The schedule button is enabled only after a payment of at least one has been
        ' computed from the current inputs.
        If CType(grdCalcPayment.Rows(0).Cells("Payment").Value, Decimal) < 1 Then
            MessageBox.Show(resourceManager.GetString("CalculatePaymentError"))
            Return
        End If

        ' Make sure the user can click the payment schedule button.
        Me.cmdCalcPaymentSchedule.Enabled = True
    End Sub 'cmdCalculatePayment_Click

    ''' <summary>
    ''' Disabling the button makes the user recalculate the payment before another schedule can
    ''' be built. The PrincipalPercentage values are placeholders until the formula set here is
    ''' evaluated by ReCalc.
    ''' </summary>
    Private Sub cmdCalcPaymentSchedule_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCalcPaymentSchedule.Click

        ' Disable the cmdCalcPaymentSchedule button
        Me.cmdCalcPaymentSchedule.Enabled = False

        ' Generate schedule from payment calculator input
        GeneratePaymentSchedule()

        ' All payment details
        Me.grdPaymentSchedule.DataSource = Me.PaymentDataTable

        ' Dynamic formula for percent principal column
        Me.grdPaymentSchedule.DisplayLayout.Bands(0).Columns("PrincipalPercentage").Formula = "( [PrincipalPayment] / ([Interest] + [PrincipalPayment]) )"

        ' Recalc updated grid values
        Me.UltraCalcManager1.ReCalc()
    End Sub 'cmdCalcPaymentSchedule_Click

#End Region 'EventArgs handlers and UI-invoked actions (or callbacks)

    Private Sub grdPaymentSchedule_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grdPaymentSchedule.InitializeLayout
        Dim grid As UltraGrid = CType(sender, UltraGrid)
        If grid Is Nothing Then
            Return
        End If

        ' Set scroll behavior
        grid.DisplayLayout.ScrollBounds = ScrollBounds.ScrollToLastItem
        grid.DisplayLayout.ScrollStyle = ScrollStyle.Immediate

        ' Change these translatable strings accordingly.
        Dim resourceManager As Resources.ResourceManager = New Resources.ResourceManager("MortgageCalculator_VB.Strings", System.Reflection.Assembly.GetExecutingAssembly())

        For i As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            Dim column As UltraGridColumn = e.Layout.Bands(0).Columns(i)
            Dim dollarSign As String = System.Globalization.CultureInfo.CurrentCulture.NumberFormat.CurrencySymbol

            Select Case column.Key
                Case "PaymentDate"
                    column.Header.Caption = resourceManager.GetString("PaymentDate")
                Case "Interest"
                    column.Header.Caption = resourceManager.GetString("Interest")
                Case "PrincipalPayment"
                    column.Header.Caption = resourceManager.GetString("Principal")
                Case "PrincipalPercentage"
                    column.Header.Caption = resourceManager.GetString("PercentPrincipal")
                Case "PrincipalRemaining"
                    column.Header.Caption = resourceManager.GetString("RemainingPrincipal")
            End Select

            ' Every column except the date and the percentage holds money.
            If Not column.Key.Equals("PaymentDate") AndAlso Not column.Key.Equals("PrincipalPercentage") Then
                column.Format = "c"
            ElseIf column.Key.Equals("PrincipalPercentage") Then
                column.Format = "p"
            End If

            ' Make all cells read-only.
            column.CellActivation = Activation.Disabled
        Next
    End Sub 'grdPaymentSchedule_InitializeLayout

    ''' <summary>
    ''' This is to refresh the calculated columns cell display values on scrolling
    ''' </summary>
    Private Sub grdPaymentSchedule_AfterRowRegionScroll(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowScrollRegionEventArgs) Handles grdPaymentSchedule.AfterRowRegionScroll
        ' The following lines bring the principal percentage column cell display values affected by scrolling rows upon initial scroll
        Me.UltraCalcManager1.ReCalc()
    End Sub 'grdPaymentSchedule_AfterRowRegionScroll
    ''' <summary>
    ''' This is to refresh the calculated columns cell display values on cell activation
    ''' </summary>
    Private Sub grdPaymentSchedule_AfterCellActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdPaymentSchedule.AfterCellActivate
        ' The following lines bring the principal percentage column cell display values affected by activating a cell value upon initial activation
        Me.UltraCalcManager1.ReCalc()
    End Sub

    ''' <summary>
    ''' Resizing, scrolling and cell activation all call ReCalc, so the formula column shows
    ''' values for rows that have just come into view.
    ''' </summary>
    Private Sub GrdPaymentSchedule_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdPaymentSchedule.Resize
        ' The following lines bring the principal percentage column cell display values correctly on initialization and upon resize
        Me.UltraCalcManager1.ReCalc()
    End Sub 'GrdPaymentSchedule_Resize

#End Region ' Event Handlers

#Region "Utility"

    ''' <summary>
    ''' Given payment schedule calc table, calculate its associated payment schedule data.
    ''' </summary>
    Private Sub GeneratePaymentSchedule()

        ' Validate the payment schedule data
        ' -----------------------------------------------------
        Dim principalObject As Object = grdCalcPayment.Rows(0).Cells("Principal").Value
        Dim monthlyInterestObject As Object = grdCalcPayment.Rows(0).Cells("MonthlyInterest").Value
        Dim paymentObject As Object = grdCalcPayment.Rows(0).Cells("Payment").Value
        Dim paymentsPerYearObject As Object = grdCalcPayment.Rows(0).Cells("PaymentsPerYear").Value
        Dim resourceManager As Resources.ResourceManager = New Resources.ResourceManager("MortgageCalculator_VB.Strings", System.Reflection.Assembly.GetExecutingAssembly())

        ' If necessary data for generating schedule are NULL, do not generate and alert user about this error.
        If DBNull.Value Is principalObject OrElse DBNull.Value Is monthlyInterestObject OrElse DBNull.Value Is paymentsPerYearObject OrElse DBNull.Value Is paymentObject Then
            ' A null input leaves no schedule. The table is emptied so stale rows do not stay
            ' in the bound grid.
            MessageBox.Show(Me, resourceManager.GetString("GenerateScheduleErrorDescription"), resourceManager.GetString("GenerateScheduleErrorTitle"))
            ' In addition to error msg, clear the table of any entries that may have existed before. As such,
            ' the bound grdPaymentSchedule will be cleared as well.
            Me.PaymentDataTable.Rows.Clear()

            Return
        End If
        ' -----------------------------------------------------
        ' End data validation
        Dim principal As Decimal = CType(grdCalcPayment.Rows(0).Cells("Principal").Value, Decimal)
        Dim monthlyInterest As Decimal = CType(grdCalcPayment.Rows(0).Cells("MonthlyInterest").Value, Decimal)
        Dim payment As Decimal = CType(grdCalcPayment.Rows(0).Cells("Payment").Value, Decimal)
        ' Holding this as Decimal keeps the month-offset division below in decimal arithmetic.
        Dim paymentsPerYear As Decimal = CType(grdCalcPayment.Rows(0).Cells("PaymentsPerYear").Value, Decimal)

        ' This code re-creates the paymentSchedule as a datatable to be bound to the grid.

        ' FIRST: determine the date of the first payment (first payment is the 15th of the next month)
        Dim nextPaymentDate As DateTime = DateTime.Today.AddMonths(1)
        ' Day 15 exists in every month, so AddMonths on this date never clamps the day.
        nextPaymentDate = New DateTime(nextPaymentDate.Year, nextPaymentDate.Month, 15)

        ' Saving date in separate variable so that we always advance for a certain number of months
        Dim lastPaymentDate As DateTime = nextPaymentDate

        ' SECOND: Empty the paymentSchedule data table
        Me.PaymentDataTable.Rows.Clear()

        ' THIRD: Calculate the paymentSchedule data table values
        While principal > 0D
            ' Interest for one period is charged on the balance left after the previous
            ' payment, using the per-period rate.
            Dim interest As Decimal = principal * monthlyInterest
            ' A payment that does not exceed the interest never reduces the balance, so no
            ' schedule can be built from it.
            If payment <= interest Then
                MessageBox.Show(Me, resourceManager.GetString("GenerateScheduleErrorDescription"), resourceManager.GetString("GenerateScheduleErrorTitle"))
                Me.PaymentDataTable.Rows.Clear()
                Return
            End If
            ' The final payment shrinks to exactly the balance plus its interest, so the
            ' balance ends at 0 instead of going negative. The loop below stops only once the
            ' balance is no longer above zero.
            If principal + interest < payment Then
                payment = principal + interest
            End If
            Dim principalPayment As Decimal = payment - interest
            principal -= principalPayment

            ' The values are positional and must follow the PaymentDataTable column order. The
            ' 0 for PrincipalPercentage is replaced by its formula on ReCalc.
            Dim newValues As Object() = New Object(4) {nextPaymentDate, interest, principalPayment, 0F, principal}

            Me.PaymentDataTable.Rows.Add(newValues)

            ' Advance to the next payment term
            Dim advanceMonthsValue As Int16 = CShort(Convert.ToInt32((New Decimal(Me.PaymentDataTable.Rows.Count * 12)) / paymentsPerYear))
            nextPaymentDate = lastPaymentDate.AddMonths(advanceMonthsValue)
        End While

    End Sub 'GeneratePaymentSchedule

#End Region 'Utility

End Class 'frmMortgageCalculator
