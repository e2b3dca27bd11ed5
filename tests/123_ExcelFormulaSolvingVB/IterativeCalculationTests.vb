' Checks that a formula referring to its own cell yields 0 while chkIterativeCalculation is clear,
' and is recalculated over repeated passes once the box is ticked, using the shared Form1Tests
' helpers to find controls and apply formulas.
Imports Excel_Formula_Solving_VB
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Xunit

Public Class IterativeCalculationTests

    <Fact>
    Public Sub CircularFormula_IsIteratedOnlyWithTheBoxTicked()
        Form1Tests.Run(Sub(form)
                           Dim grid = Form1Tests.Find(Of UltraGrid)(form, "ugData")
                           ' Making A1 the active cell is what lets both formulas below refer to
                           ' their own cell.
                           grid.ActiveCell = grid.Rows(0).Cells("A")
                           Dim iterative = Form1Tests.Find(Of UltraCheckEditor)(form, "chkIterativeCalculation")
                           iterative.Checked = False
                           ' With the box clear the circular formula is not iterated at all, so
                           ' the result is 0.
                           Assert.Equal("0", Form1Tests.Apply(form, "=B1+A1/2"))
                           iterative.Checked = True
                           ' A1 = 1 + A1/2 converges to 2; A1 = A1 + 1 stops after the 100 passes.
                           Assert.InRange(Double.Parse(Form1Tests.Apply(form, "=B1+A1/2")), 1.99, 2.0)
                           Assert.Equal("100", Form1Tests.Apply(form, "=A1+1"))
                       End Sub)
    End Sub

End Class
