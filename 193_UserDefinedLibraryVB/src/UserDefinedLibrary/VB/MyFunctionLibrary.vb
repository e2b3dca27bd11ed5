Option Strict Off
Option Explicit On

Imports Infragistics.Win.CalcEngine
Imports Infragistics.Win.UltraWinCalcManager

Namespace UserDefinedLibrary.VB

    ''' <summary>
    ''' The form's library of calculation functions: given a calc manager, it registers its functions
    ''' with it, so the formulas of the form's controls can call them by name.
    ''' </summary>
    Public Class MyFunctionLibrary
        Inherits System.ComponentModel.Component

        Private m_calcManager As UltraCalcManager

        Public Property CalcManager() As UltraCalcManager
            Get
                Return m_calcManager
            End Get
            Set(ByVal value As UltraCalcManager)
                m_calcManager = value
                If value IsNot Nothing Then
                    For Each calcFunction As UltraCalcFunction In Functions
                        value.RegisterUserDefinedFunction(calcFunction)
                    Next
                End If
            End Set
        End Property

        ''' <summary>
        ''' The functions of the library.
        ''' </summary>
        Public ReadOnly Property Functions() As UltraCalcFunction()
            Get
                Return New UltraCalcFunction() {New Function_Combin(), New Function_Factorial()}
            End Get
        End Property

    End Class

End Namespace
