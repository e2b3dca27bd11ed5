' Defines the factorial formula function for the calc engine. The overridden properties supply its
' formula name, category, help texts and an argument count fixed at exactly one. Evaluate computes
' the value: it pops that single argument from the number stack and passes an incoming error
' straight through. It answers a negative number with a Num error and otherwise multiplies out the
' product as a Double.
Option Strict Off
Option Explicit On

Imports Infragistics.Win.CalcEngine

Namespace UserDefinedLibrary.VB

    ''' <summary>
    ''' Calculation function exposed to formulas as factorial(Number); for example factorial(5) gives
    ''' 120.
    ''' </summary>
    Public Class Function_Factorial
        Inherits UltraCalcFunction

        Public Overrides ReadOnly Property ArgDescriptors() As String()
            Get
                Return New String() {"Number is the non-negative number whose factorial is returned."}
            End Get
        End Property

        Public Overrides ReadOnly Property ArgList() As String()
            Get
                Return New String() {"Number"}
            End Get
        End Property

        Public Overrides ReadOnly Property Category() As String
            Get
                Return "Mathematical"
            End Get
        End Property

        Public Overrides ReadOnly Property Description() As String
            Get
                Return "Returns the factorial of a number"
            End Get
        End Property

        Public Overrides ReadOnly Property MaxArgs() As Integer
            Get
                Return 1
            End Get
        End Property

        Public Overrides ReadOnly Property MinArgs() As Integer
            Get
                Return 1
            End Get
        End Property

        Public Overrides ReadOnly Property Name() As String
            Get
                Return "factorial"
            End Get
        End Property

        Protected Overrides Function Evaluate(ByVal numberStack As UltraCalcNumberStack, ByVal argumentCount As Integer) As UltraCalcValue
            ' MinArgs and MaxArgs are both 1, so exactly one value is on the stack for this call.
            Dim numberArg As UltraCalcValue = numberStack.Pop()

            If numberArg.IsError Then
                Return New UltraCalcValue(numberArg.ToErrorValue())
            End If

            Dim number As Long = numberArg.ToInt64()
            If number < 0 Then
                Return New UltraCalcValue(New UltraCalcErrorValue(UltraCalcErrorCode.Num, "The number must be positive"))
            End If

            ' Starting at 1 and looping from 2 means 0 and 1 skip the loop and give 1; for 5 the
            ' loop gives 2*3*4*5 = 120. Above 170 the Double product overflows to positive
            ' infinity.
            Dim result As Double = 1
            For i As Long = 2 To number
                result *= i
            Next
            Return New UltraCalcValue(result)
        End Function

    End Class

End Namespace
