Imports Infragistics.Win.UltraWinEditors

Public Class frmMain
    ''' <summary>
    ''' This method displayes the result for the perform calculation
    ''' </summary>
    ''' <param name="Result">This parameter is received form the called method and it contains the needed result</param>
    Private Sub DisplayResult(ByVal Result As String)
        ' Callers pass a sentence that is already formatted from a resource string.
        Me.lblComputedResult.Value = String.Format(Result)
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The designer wires this handler to Load, so deleting it also means removing that
    ''' AddHandler line.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Display the rounded value
    ''' </summary>
    Private Sub btnComputeRound_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim result As Double
        result = Infragistics.Math.Compute.Round(CDbl(txtRound.Value))

        ' The resource string receives the editor value as {0} and the rounded result as {1}.
        DisplayResult(String.Format(My.Resources.RoundResult, txtRound.Value, result))
    End Sub
    ''' <summary>
    ''' Display the square root value
    ''' </summary>
    Private Sub btnComputeSquareRoot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim result As Double
        ' The editor allows values down to -150, so negative inputs reach Sqrt.
        result = Infragistics.Math.Compute.Sqrt(CDbl(txtSquareRoot.Value))
        DisplayResult(String.Format(My.Resources.SquareRootResult, txtSquareRoot.Value, result))
    End Sub

    ''' <summary>
    ''' Display the absolute value 
    ''' </summary>
    Private Sub btnComputeAbsolute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim result As Double
        ' The editor's four-decimal mask limits the input, and spinning past -150 or 150 wraps
        ' around.
        result = Infragistics.Math.Compute.Abs(CDbl(txtAbsoluteValue.Value))
        DisplayResult(String.Format(My.Resources.AbsoluteValueResult, txtAbsoluteValue.Value, result))
    End Sub

    ''' <summary>
    ''' Check if number is even
    ''' </summary>
    Private Sub btnComputeIsEven_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim result As Boolean
        ' This editor's mask takes whole numbers from -150 to 150, and the value is converted
        ' to Double for the call.
        result = Infragistics.Math.Compute.IsEven(Convert.ToDouble(txtIsEven.Value))

        Dim EvenType As String
        ' Both branches below overwrite this, so the empty string is never displayed.
        EvenType = String.Empty
        If result Then
            EvenType = My.Resources.Even
        Else
            EvenType = My.Resources.NotEven
        End If

        DisplayResult(String.Format(My.Resources.IsEvenResult, txtIsEven.Value, EvenType))
    End Sub
    ''' <summary>
    ''' Check if number is odd
    ''' </summary>
    Private Sub btnComputeIsOdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim result As Boolean
        result = Infragistics.Math.Compute.IsOdd(Convert.ToDouble(txtIsOdd.Value))

        Dim OddType As String
        OddType = String.Empty
        If result Then
            OddType = My.Resources.Odd
        Else
            OddType = My.Resources.NotOdd
        End If

        DisplayResult(String.Format(My.Resources.IsOddResult, txtIsOdd.Value, OddType))
    End Sub

    ''' <summary>
    ''' Check if number is prime
    ''' </summary>
    Private Sub btnIsPrime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim result As Boolean
        result = Infragistics.Math.Compute.IsPrime(Convert.ToDouble(txtIsPrime.Value))

        Dim PrimeType As String
        PrimeType = String.Empty
        If result Then
            PrimeType = My.Resources.Prime
        Else
            PrimeType = My.Resources.NotPrime
        End If

        DisplayResult(String.Format(My.Resources.IsPrimeResult, txtIsPrime.Value, PrimeType))
    End Sub

End Class
