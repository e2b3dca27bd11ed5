' Drives the Excel formula form. Run shows the form and pumps messages so the load code has filled
' the grid and the combos. Apply types a formula into the combo, clicks Apply and returns the
' result box text. The tests cover the A1 and R1C1 reference modes, solving with or without the
' grid's active cell, and the error shown for a formula that fails to parse.
Imports System.Reflection
Imports Excel_Formula_Solving_VB
Imports Infragistics.Documents.Excel
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Xunit

Public Class Form1Tests

    Friend Shared Sub Run(test As Action(Of Form1))
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            test(form)
        Finally
            form.Close()
        End Try
    End Sub

    Friend Shared Function Find(Of T As Control)(form As Form1, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    ''' <summary>
    ''' It returns the result box text even when solving fails, so callers can see whether the
    ''' earlier text was kept.
    ''' </summary>
    Friend Shared Function Apply(form As Form1, formula As String) As String
        Find(Of UltraComboEditor)(form, "cmbFormula").Text = formula
        Find(Of UltraButton)(form, "btnApplyFormula").PerformClick()
        Return Find(Of UltraTextEditor)(form, "txtResult").Text
    End Function

    <Fact>
    Public Sub Load_FillsTheGridAndTheModeAndFormatLists()
        Run(Sub(form)
                Assert.Equal(20, Find(Of UltraGrid)(form, "ugData").Rows.Count)
                ' The form starts in A1 mode with the Excel 97-2003 workbook format.
                Assert.Equal(CellReferenceMode.A1, Find(Of UltraComboEditor)(form, "cmbCellReferenceMode").SelectedItem.DataValue)
                Assert.Equal(WorkbookFormat.Excel97To2003, Find(Of UltraComboEditor)(form, "cmbWorkbookFormat").SelectedItem.DataValue)
                Assert.Equal("=SUM(A1,B2,C3,D4)", Find(Of UltraComboEditor)(form, "cmbFormula").Items(0).DisplayText)
            End Sub)
    End Sub

    <Fact>
    Public Sub CellReferenceModeCombo_OffersThatModesFormulas_AndDisablesApply()
        Run(Sub(form)
                Dim formulas = Find(Of UltraComboEditor)(form, "cmbFormula")
                formulas.SelectedIndex = 0
                Assert.True(Find(Of UltraButton)(form, "btnApplyFormula").Enabled)
                ' Index 0 is R1C1 mode. The formula list is rebuilt in relative R1C1 form.
                Find(Of UltraComboEditor)(form, "cmbCellReferenceMode").SelectedIndex = 0
                Assert.StartsWith("=SUM(R[-1]C[0]", formulas.Items(0).DisplayText)
                ' Changing the mode clears the chosen formula, and Apply stays disabled until one
                ' is picked again.
                Assert.Null(formulas.Value)
                Assert.False(Find(Of UltraButton)(form, "btnApplyFormula").Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub ApplyFormula_SolvesItAfterTheExportedData()
        Run(Sub(form)
                ' The grid's columns hold text, so the exported cells are text, which SUM leaves out.
                Assert.Equal("0", Apply(form, "=SUM(A1,B2,C3,D4)"))
                ' COUNTA counts the four text cells that SUM skipped.
                Assert.Equal("4", Apply(form, "=COUNTA(A1,B2,C3,D4)"))
            End Sub)
    End Sub

    <Fact>
    Public Sub ApplyFormula_InR1C1Mode_ReadsR1C1References()
        Run(Sub(form)
                Find(Of UltraComboEditor)(form, "cmbCellReferenceMode").SelectedIndex = 0
                ' Both R1C1 references point at filled cells, giving 2.
                Assert.Equal("2", Apply(form, "=COUNTA(R1C1, R2C1)"))
            End Sub)
    End Sub

    <Fact>
    Public Sub ApplyFormula_WithAnActiveCell_SolvesItThere_UnlessTheActiveCellIsIgnored()
        Run(Sub(form)
                Dim grid = Find(Of UltraGrid)(form, "ugData")
                ' Row index 3 with column J is cell J4.
                grid.ActiveCell = grid.Rows(3).Cells("J")
                ' J4 is the active cell: a formula counting J4 itself refers to its own cell.
                Assert.Equal("3", Apply(form, "=COUNTA(A1,B2,C3)"))
                Find(Of UltraCheckEditor)(form, "chkIgnoreActiveCell").Checked = True
                ' With the active cell ignored, J4 is an ordinary reference and counts as the
                ' fourth filled cell.
                Assert.Equal("4", Apply(form, "=COUNTA(A1,B2,C3,J4)"))
            End Sub)
    End Sub

    <Fact>
    Public Sub ApplyFormula_ThatCannotBeParsed_ShowsTheError()
        Run(Sub(form)
                Find(Of UltraTextEditor)(form, "txtResult").Text = "before"
                ' A parse failure leaves the result box as it was, shows the error text in the
                ' label and sets an error on the formula combo.
                Assert.Equal("before", Apply(form, "=SUM(A1,"))
                Assert.Equal("Error: the formula could not be parsed.", Find(Of UltraLabel)(form, "lblResult").Text)
                ' Both Public and NonPublic are passed so the property is found whatever its
                ' access level.
                Dim provider = DirectCast(GetType(Form1).GetProperty("errorProvider1", BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(form, Nothing), ErrorProvider)
                Assert.NotEqual(String.Empty, provider.GetError(Find(Of UltraComboEditor)(form, "cmbFormula")))
            End Sub)
    End Sub

    <Fact>
    Public Sub ApplyFormula_ThatCannotBeParsed_InR1C1Mode_ShowsTheError()
        Run(Sub(form)
                Find(Of UltraComboEditor)(form, "cmbCellReferenceMode").SelectedIndex = 0
                Find(Of UltraTextEditor)(form, "txtResult").Text = "before"
                Assert.Equal("before", Apply(form, "=SUM(("))
                Assert.Equal("Error: the formula could not be parsed.", Find(Of UltraLabel)(form, "lblResult").Text)
            End Sub)
    End Sub

End Class
