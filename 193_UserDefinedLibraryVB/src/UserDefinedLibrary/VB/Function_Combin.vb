' Defines a calc-engine function named combin that counts the ways to choose Number_chosen items
' from Number. The descriptor properties give the engine its name, category, argument names and a
' fixed count of two arguments. Evaluate pops both arguments, passes any error value straight
' through, returns a Num error for negative or out-of-order inputs, and otherwise builds the count
' as a Double.
Option Strict Off
Option Explicit On

Imports System.Windows.Forms
Imports Infragistics.Win.CalcEngine

Namespace UserDefinedLibrary.VB

#Region "My Function Library"

Public Class Function_Combin
    Inherits UltraCalcFunction
    Public Sub New()
        Return
    End Sub

#Region "Function Components"
#Region "Function Description"
    Public Overrides ReadOnly Property ArgDescriptors() As String()
        Get
            Return New String() {"Number is the total number of items.", "Number_chosen is the number of items in each combination."}
        End Get
    End Property

    Public Overrides ReadOnly Property ArgList() As String()
        Get
            Return New String() {"Number", "Number_chosen"}
        End Get
    End Property

    Public Overrides ReadOnly Property Category() As String
        Get
            Return "Mathematical"
        End Get
    End Property

    Public Overrides ReadOnly Property Description() As String
        Get
            Return "Returns the number of combinations for a given number of items"
        End Get
    End Property

    Public Overrides ReadOnly Property IsAlwaysDirty() As Boolean
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' MaxArgs and MinArgs are both 2, so the function takes exactly two arguments.
    ''' </summary>
    Public Overrides ReadOnly Property MaxArgs() As Integer
        Get
            Return 2
        End Get
    End Property

    Public Overrides ReadOnly Property MinArgs() As Integer
        Get
            Return 2
        End Get
    End Property

    Public Overrides ReadOnly Property Name() As String
        Get
            Return "combin"
        End Get
    End Property
#End Region

    Protected Overrides Function Evaluate(ByVal numberStack As UltraCalcNumberStack, ByVal argumentCount As Integer) As UltraCalcValue
        ' Arguments come off the stack in reverse order, so the second argument, Number_chosen, is
        ' popped first.
        Dim chosenArg As UltraCalcValue = numberStack.Pop
        Dim numberArg As UltraCalcValue = numberStack.Pop()
        Dim result As UltraCalcValue

        If chosenArg.IsError Then
            Return New UltraCalcValue(chosenArg.ToErrorValue())
        End If

        If numberArg.IsError Then
            Return New UltraCalcValue(numberArg.ToErrorValue)
        End If

        'Check to make sure that the x values are positive
        Dim value1 As Long = chosenArg.ToInt64()
        Dim value2 As Long = numberArg.ToInt64()

        ' For example, Number 5 with Number_chosen 7 gives a Num error, while Number_chosen 0
        ' passes this check.
        If ((value2 < 0) Or (value1 < 0) Or (value2 < value1)) Then
            Return New UltraCalcValue(New UltraCalcErrorValue(UltraCalcErrorCode.Num, "The number of items chosen must be less than the number of items and they must both be positive"))
        End If

        ' The falling product of Number_chosen terms is divided by Number_chosen factorial one term
        ' at a time, e.g. 4/1 * 5/2 = 10; the result is a Double.
        Dim terms As Long = Math.Min(value1, value2 - value1)
        ' Iterating over the smaller of k and n-k uses C(n,k) = C(n,n-k) to shorten the loop; when
        ' terms is 0, the loop is skipped and the result stays 1.
        Dim combinations As Double = 1
        For i As Long = 1 To terms
            ' The multiply happens before the divide, so each partial value is a whole count
            ' C(n-terms+i, i) and the division by i leaves no remainder.
            combinations = combinations * (value2 - terms + i) / i
        Next
        result = New UltraCalcValue(combinations)

        Return (result)

    End Function

#End Region
End Class

#End Region

End Namespace
