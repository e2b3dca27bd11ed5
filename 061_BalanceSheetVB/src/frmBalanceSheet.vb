' Shows a balance sheet whose figures are computed by an Infragistics calc manager rather than by
' event code. On load it applies a style library and then registers formulas: a running Balance
' column in the grid and three labels for total received, total paid and current balance. The calc
' manager's FormatValue event then turns the label results into currency text.
Option Strict Off

Partial Public Class frmBalanceSheet
    Inherits System.Windows.Forms.Form

	<System.STAThread()> _
	Public Shared Sub Main()
		System.Windows.Forms.Application.Run(New frmBalanceSheet())
	End Sub

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub


#Region " Private Methods "

   ''' <summary>
   ''' Loads the styles from XML file.
   ''' </summary>
   ''' <param name="sender">Sender of the event</param>
   ''' <param name="e">Event arguements</param>
   Private Sub frmBalanceSheet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
      'Load the Style Definitions from the XML file into the StyleManager.
      Dim styleLibrary As New GetStyleLibrary()

      Infragistics.Win.AppStyling.StyleManager.Load(styleLibrary.GetIsl())

      Me.CreateFormulas()
   End Sub


   Private Sub CreateFormulas()
      ' StartingBalance 
      Dim otCalcSettings As Infragistics.Win.UltraWinCalcManager.CalcSettings = Me.ultraCalcManager1.GetCalcSettings(Me.uceStartingBalance)
      ' The alias lets other formulas read this editor's Value as [//StartingBalance].
      otCalcSettings.Alias = "StartingBalance"
      otCalcSettings.PropertyName = "Value"


      'Balance 
      Dim band As Infragistics.Win.UltraWinGrid.UltraGridBand = Me.ugBalanceSheet.DisplayLayout.Bands(0)

      ' Row 0 has no previous row, so [Balance(-1)] is an error and StartingBalance is used
      ' instead; with a start of 100, received 50 and payment 20, row 0 gives 130, and a next row
      ' paying 30 gives 100.
      band.Columns("Balance").Formula = "IF( IsError( [Balance(-1)]), [//StartingBalance], [Balance(-1)]) + [Received] - [Payment]"
      band.Columns("Balance").Format = "c"
      band.Columns("Received").Format = "c"
      band.Columns("Payment").Format = "c"

      ' Receivable 
      otCalcSettings = Me.ultraCalcManager1.GetCalcSettings(Me.ulReceivable)
      otCalcSettings.Alias = "Receivable"
      otCalcSettings.PropertyName = "Text"
      otCalcSettings.Formula = "sum( [//ugBalanceSheet/Band 0/Received] )"

      ' Payable 
      otCalcSettings = Me.ultraCalcManager1.GetCalcSettings(Me.ulPayable)
      otCalcSettings.Alias = "Payable"
      otCalcSettings.PropertyName = "Text"
      otCalcSettings.Formula = "sum( [//ugBalanceSheet/Band 0/Payment] )"

      ' CurrentBalance
      otCalcSettings = Me.ultraCalcManager1.GetCalcSettings(Me.ulCurrentBalance)
      otCalcSettings.Alias = "CurrentBalance"
      otCalcSettings.PropertyName = "Text"
      ' Equals the starting balance plus all receipts minus all payments, which is the same as the
      ' last grid row's Balance.
      otCalcSettings.Formula = "[//StartingBalance] + (  [//Receivable] -  [//Payable] )"

   End Sub

   ''' <summary>
   ''' Handles the FormatValue event of the ultraCalcManager1 control
   ''' </summary>
   ''' <param name="sender">Sender of the event</param>
   ''' <param name="e">Event arguements</param>
   Private Sub ultraCalcManager1_FormatValue(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinCalcManager.FormatValueEventArgs) Handles ultraCalcManager1.FormatValue

      ' Error results are left unchanged so the calc manager still shows them as errors.
      If TypeOf e.CalcValue.Value Is Infragistics.Win.CalcEngine.UltraCalcErrorValue Then
         Return
      End If

      ' Only the three labels are formatted here; grid columns get currency format through their
      ' Format property.
      If (e.Control Is Me.ulCurrentBalance) Or _
          (e.Control Is Me.ulReceivable) Or _
          (e.Control Is Me.ulPayable) Then


         Try
            Dim dTemp As Double = Double.Parse(e.Value.ToString())
            e.Value = dTemp.ToString("c")

         Catch ex As Exception
            ' On a parse failure the label shows an error value carrying the exception message and
            ' the unformatted value.
            e.Value = New Infragistics.Win.CalcEngine.UltraCalcErrorValue(CType(4, Infragistics.Win.CalcEngine.UltraCalcErrorCode), ex.Message, e.Value)
         End Try
      End If


   End Sub

#End Region
End Class
