' Tests a form whose labels show formulas built on user-defined calc functions, plus the two
' functions themselves. Run shows the form, runs the check and closes it. Evaluate calls a
' function outside any calc manager: it pushes the arguments in order onto a number stack, asks
' the function to evaluate that many, and pops the one value left as the result. The form tests
' type into text boxes and read the labels. The other tests evaluate Function_Combin and
' Function_Factorial directly, or register the library with a fresh manager.
Imports Infragistics.Win.CalcEngine
Imports UserDefinedLibrary.VB
Imports UserDefinedLibrary.VB.UserDefinedLibrary.VB
Imports Xunit

Public Class Form1Tests

    Private Shared Sub Run(ByVal check As Action(Of Form1))
        Dim form As New Form1()
        Try
            form.Show()
            check(form)
        Finally
            form.Close()
        End Try
    End Sub

    Private Shared Function Evaluate(ByVal calcFunction As UltraCalcFunction, ByVal ParamArray args() As Double) As UltraCalcValue
        Dim stack As New UltraCalcNumberStack()
        For Each arg In args
            stack.Push(New UltraCalcValue(arg))
        Next
        ' The argument count tells the function how many values to take off the stack.
        calcFunction.PerformEvaluation(stack, args.Length)
        Return stack.Pop()
    End Function

    <Fact>
    Public Sub Load_ShowsTheResultOfEachFormula()
        Run(Sub(form)
                Assert.Equal("120", form.label1.Text)
                Assert.Equal("4", form.label6.Text)
                Assert.Equal("10", form.label12.Text)
                Assert.Equal("180", form.label18.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub TypingNumbers_RecalculatesTheUserDefinedFunctions()
        Run(Sub(form)
                form.textBox7.Text = "6"
                form.textBox8.Text = "3"
                form.textBox1.Text = "0"
                Assert.Equal("20", form.label12.Text)
                ' The expected values match combin(6, 3) = 20 and 0! = 1.
                Assert.Equal("1", form.label1.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub BadArguments_ShowTheFormulasErrors()
        Run(Sub(form)
                form.textBox8.Text = "9"
                ' Choosing more than there are items gives #NUM!, as the 2-over-5 case below does
                ' directly.
                Assert.Equal("#NUM!", form.label12.Text)
                form.textBox1.Text = "-1"
                ' A negative factorial is also #NUM!.
                Assert.Equal("#NUM!", form.label1.Text)
                form.textBox9.Text = "abc"
                ' Text that is not a number gives #VALUE! instead.
                Assert.Equal("#VALUE!", form.label18.Text)
                form.textBox8.Text = "2"
                ' The error clears once valid input returns, and the label goes back to its load
                ' value of 10.
                Assert.Equal("10", form.label12.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub Combin_CountsCombinationsAndRejectsBadCounts()
        ' Evaluating 5 items taken 2 gives 10, and any count taken 0 gives 1.
        Assert.Equal(10.0, Evaluate(New Function_Combin(), 5, 2).ToDouble())
        Assert.Equal(1.0, Evaluate(New Function_Combin(), 4, 0).ToDouble())
        Dim bad = Evaluate(New Function_Combin(), 2, 5)
        Assert.True(bad.IsError)
        Assert.Equal(UltraCalcErrorCode.Num, bad.ToErrorValue().Code)
    End Sub

    ' 30 items taken 15 at a time fits easily, though 30!/15! overflows a Long.
    <Fact>
    Public Sub CombinOfThirtyTakenFifteen()
        ' 30 items taken 15 at a time gives 155117520.
        Assert.Equal(155117520.0, Evaluate(New Function_Combin(), 30, 15).ToDouble())
    End Sub

    <Fact>
    Public Sub Library_RegistersItsFunctionsOnce()
        Dim manager As New Infragistics.Win.UltraWinCalcManager.UltraCalcManager()
        ' Assigning CalcManager is what registers the library's functions with that manager.
        Dim library As New MyFunctionLibrary() With {.CalcManager = manager}
        ' Exactly these two names are expected, in this order.
        Assert.Equal(New String() {"combin", "factorial"}, library.Functions.Select(Function(f) f.Name).ToArray())
        ' A second function with an already registered name is refused.
        Assert.False(manager.RegisterUserDefinedFunction(New Function_Factorial()))
        Assert.True(Evaluate(New Function_Factorial(), -1).IsError)
    End Sub

End Class
