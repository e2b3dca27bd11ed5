' Drives the spin-increment form through its non-public controls. Each test goes through Run,
' which shows the form and pumps messages so the load code has run before the test body starts.
' Member reads a control by name through reflection, and Press sends a key through the control's
' protected OnKeyDown. The tests check the starting limits and steps, that each wrap check box
' affects only its own editor, that the increment combos set steps, and that spinning wraps at the
' limits.
Imports System.Reflection
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinMaskedEdit
Imports SpinIncrement_VB
Imports Xunit

Public Class Form1Tests

    ''' <summary>
    ''' Reads a non-public instance property by name. A misspelled name makes GetProperty return
    ''' Nothing, so the call fails with an exception rather than returning a default.
    ''' </summary>
    Private Shared Function Member(Of T)(form As Form, name As String) As T
        Return DirectCast(form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(form, Nothing), T)
    End Function

    ''' <summary>
    ''' Application.DoEvents lets the Load handlers and first layout finish before the test reads
    ''' any control, and Close in Finally runs even when an assert fails.
    ''' </summary>
    Private Shared Sub Run(test As Action(Of Form1))
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            test(form)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Load_ShowsTheLimits_AndStartsWithAStepOfOneOrOneDay()
        Run(Sub(form)
                ' The labels are formatted in the current culture, so the expected strings are
                ' built with the same format strings instead of fixed text.
                Assert.Equal((-5.0).ToString("f"), Member(Of Label)(form, "lblMinUltraNumericEditor").Text)
                Assert.Equal(5D.ToString("c"), Member(Of Label)(form, "lblMaxUltraCurrencyEditor").Text)
                Assert.Equal(New Date(2010, 8, 15).ToShortDateString(), Member(Of Label)(form, "lblMaxUltraMaskedEdit").Text)
                Assert.Equal(1D, Member(Of UltraNumericEditor)(form, "ultraNumericEditor1").SpinIncrement)
                Assert.Equal(1D, Member(Of UltraCurrencyEditor)(form, "ultraCurrencyEditor1").SpinIncrement)
                ' The days go in the third argument. The month test below puts one in the second
                ' argument.
                Dim oneDay As New DateTimeIncrement(0, 0, 1, 0, 0, 0, 0)
                Assert.Equal(oneDay, Member(Of UltraDateTimeEditor)(form, "ultraDateTimeEditor1").SpinIncrement)
                Assert.Equal(oneDay, Member(Of UltraMaskedEdit)(form, "ultraMaskedEdit1").SpinIncrement)
                Assert.Equal("Day", Member(Of UltraComboEditor)(form, "cboIncrementUltraDateTimeEditor").Text)
            End Sub)
    End Sub

    <Theory>
    <InlineData("UltraNumericEditor", "ultraNumericEditor1")>
    <InlineData("UltraCurrencyEditor", "ultraCurrencyEditor1")>
    <InlineData("UltraDateTimeEditor", "ultraDateTimeEditor1")>
    <InlineData("UltraMaskedEdit", "ultraMaskedEdit1")>
    Public Sub SpinWrapCheck_SwitchesWrappingOfItsOwnEditorOnly(editorName As String, field As String)
        Run(Sub(form)
                Dim editor = Member(Of Control)(form, field)
                ' The four editor types are handled through one Control variable, so SpinWrap is
                ' reached by reflection on the runtime type.
                Dim spinWrap = editor.GetType().GetProperty("SpinWrap")
                Assert.True(CBool(spinWrap.GetValue(editor, Nothing)))
                Member(Of UltraCheckEditor)(form, "ck" & editorName).Checked = False
                Assert.False(CBool(spinWrap.GetValue(editor, Nothing)))
                ' The numeric editor must still wrap unless it was the editor being switched,
                ' which shows that each check box reaches only one editor.
                Assert.True(Member(Of UltraNumericEditor)(form, "ultraNumericEditor1").SpinWrap OrElse field = "ultraNumericEditor1")
            End Sub)
    End Sub

    <Fact>
    Public Sub NumericAndCurrencyCombos_SetTheirEditorsStep()
        Run(Sub(form)
                ' The combo holds a Double, and the editor's SpinIncrement compares equal to the
                ' matching Decimal.
                Member(Of UltraComboEditor)(form, "cboIncrementUltraNumericEditor").Value = 0.5
                Assert.Equal(0.5D, Member(Of UltraNumericEditor)(form, "ultraNumericEditor1").SpinIncrement)
                Member(Of UltraComboEditor)(form, "cboIncrementUltraCurrencyEditor").Value = 0.05
                Assert.Equal(0.05D, Member(Of UltraCurrencyEditor)(form, "ultraCurrencyEditor1").SpinIncrement)
            End Sub)
    End Sub

    <Fact>
    Public Sub DateCombos_SetAWeekAsSevenDays_AndAMonth()
        Run(Sub(form)
                Member(Of UltraComboEditor)(form, "cboIncrementUltraDateTimeEditor").Text = "Week"
                ' "Week" is turned into a count of 7 days, not a unit of its own.
                Assert.Equal(7, Member(Of UltraDateTimeEditor)(form, "ultraDateTimeEditor1").SpinIncrement.Days)
                Member(Of UltraComboEditor)(form, "cboIncrementUltraMaskedEdit").Text = "Month"
                Assert.Equal(New DateTimeIncrement(0, 1, 0, 0, 0, 0, 0), Member(Of UltraMaskedEdit)(form, "ultraMaskedEdit1").SpinIncrement)
            End Sub)
    End Sub

    ''' <summary>
    ''' Invokes OnKeyDown found on the control's own runtime type and passes a KeyEventArgs for the
    ''' key, as a key press would.
    ''' </summary>
    Private Shared Sub Press(editor As Control, key As Keys)
        editor.GetType().GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(editor, New Object() {New KeyEventArgs(key)})
    End Sub

    <Fact>
    Public Sub UpKey_SpinsCurrencyByTheChosenStep_AndTheMaskedDatePastItsMaximumWraps()
        Run(Sub(form)
                Member(Of UltraComboEditor)(form, "cboIncrementUltraCurrencyEditor").Value = 0.5
                Dim currency = Member(Of UltraCurrencyEditor)(form, "ultraCurrencyEditor1")
                Press(currency, Keys.Up)
                Press(currency, Keys.Up)
                ' Two steps of 0.5 end at 1, so the currency editor starts at 0.
                Assert.Equal(1D, currency.Value)
                Dim masked = Member(Of UltraMaskedEdit)(form, "ultraMaskedEdit1")
                ' The masked date starts at its 15 Aug 2010 maximum, so one Up with the one-day
                ' step wraps to the minimum, 1 Jun 1990, and Down wraps back.
                Press(masked, Keys.Up)
                Assert.Equal(New Date(1990, 6, 1), masked.Value)
                Press(masked, Keys.Down)
                Assert.Equal(New Date(2010, 8, 15), masked.Value)
            End Sub)
    End Sub

    <Fact>
    Public Sub UpKey_SpinsTheDateEditorByTheChosenStep_AndWrapsAtItsLimits()
        Run(Sub(form)
                Member(Of UltraComboEditor)(form, "cboIncrementUltraDateTimeEditor").Text = "Week"
                Dim editor = Member(Of UltraDateTimeEditor)(form, "ultraDateTimeEditor1")
                Press(editor, Keys.Up)
                ' This editor also starts at its maximum, so the first Up wraps to 1 Jun 1990
                ' instead of adding a week.
                Assert.Equal(New Date(1990, 6, 1), editor.Value)
                Press(editor, Keys.Up)
                Assert.Equal(New Date(1990, 6, 8), editor.Value)
                ' The first Down takes 8 Jun back to 1 Jun, and the second, below the minimum,
                ' wraps to 15 Aug 2010.
                Press(editor, Keys.Down)
                Press(editor, Keys.Down)
                Assert.Equal(New Date(2010, 8, 15), editor.Value)
            End Sub)
    End Sub

End Class
