' Tests the math form by finding controls by name anywhere in its tree, setting UltraNumericEditor
' values, pressing the buttons and reading the sentence in lblComputedResult. Compute bundles
' those three steps. The mask test instead sends characters to the editor's inner TextBox as
' keyboard messages, so the editor's input mask handles them before the button computes.
Imports System.Reflection
Imports Infragistics.Win.FormattedLinkLabel
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

Public Class FrmMainTests

    ' Sets the editor's number, presses the button and reads the sentence the form shows.
    Private Shared Function Compute(form As Form, editor As String, value As Double, button As String) As String
        ' Find searches child controls recursively; Single fails the test if a name is missing or
        ' occurs twice.
        DirectCast(form.Controls.Find(editor, True).Single(), UltraNumericEditor).Value = value
        DirectCast(form.Controls.Find(button, True).Single(), Button).PerformClick()
        Return CStr(DirectCast(form.Controls.Find("lblComputedResult", True).Single(), UltraFormattedLinkLabel).Value)
    End Function

    <Fact>
    Public Sub RoundSquareRootAndAbsolute_ShowTheirResults()
        Dim form As New Global.CommonMathCalculations.frmMain()
        Try
            form.Show()
            Assert.Equal("The rounded value of 16.62 is 17.", Compute(form, "txtRound", 16.62, "btnComputeRound"))
            Assert.Equal("The square root of 16 is 4.", Compute(form, "txtSquareRoot", 16, "btnComputeSquareRoot"))
            Assert.Equal("The absolute value of -23.84 is 23.84.", Compute(form, "txtAbsoluteValue", -23.84, "btnComputeAbsolute"))
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub EvenOddAndPrime_ShowBothAnswers()
        Dim form As New Global.CommonMathCalculations.frmMain()
        Try
            form.Show()
            Assert.Equal("The number 4 is even.", Compute(form, "txtIsEven", 4, "btnComputeIsEven"))
            ' -3 and 0 cover negative and zero input for both the even and the odd check.
            Assert.Equal("The number -3 is not even.", Compute(form, "txtIsEven", -3, "btnComputeIsEven"))
            Assert.Equal("The number -3 is odd.", Compute(form, "txtIsOdd", -3, "btnComputeIsOdd"))
            Assert.Equal("The number 0 is not odd.", Compute(form, "txtIsOdd", 0, "btnComputeIsOdd"))
            Assert.Equal("The number 61 is prime.", Compute(form, "txtIsPrime", 61, "btnIsPrime"))
            Assert.Equal("The number 49 is not prime.", Compute(form, "txtIsPrime", 49, "btnIsPrime"))
            ' 1 must be reported as not prime, like 49, which is 7 × 7.
            Assert.Equal("The number 1 is not prime.", Compute(form, "txtIsPrime", 1, "btnIsPrime"))
        Finally
            form.Close()
        End Try
    End Sub

    ' The "{double:-9.4}" mask takes a sign, nine whole and four fraction digits: a number typed into it is the one computed.
    <Fact>
    Public Sub AbsoluteValue_TypedIntoItsNumberMask_IsComputed()
        Dim form As New Global.CommonMathCalculations.frmMain()
        Try
            form.Show()
            Dim editor = DirectCast(form.Controls.Find("txtAbsoluteValue", True).Single(), UltraNumericEditor)
            Dim box = editor.Controls.OfType(Of TextBox)().Single()
            ' Selecting all first makes the typed characters replace the value already in the box.
            box.SelectAll()
            ' Each character reaches the editor's box as the keyboard sends it (WM_CHAR).
            For Each c In "-42.125"
                ' WndProc is protected, so it is invoked by reflection with a Message on the box's
                ' handle carrying the character code in WParam.
                GetType(TextBox).GetMethod("WndProc", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(box, New Object() {Message.Create(box.Handle, &H102, New IntPtr(AscW(c)), IntPtr.Zero)})
            Next
            ' OnLeave is raised as if focus left the editor, which commits the typed text; the
            ' mask then shows four fraction digits, so -42.125 reads -42.1250.
            GetType(Control).GetMethod("OnLeave", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(editor, New Object() {EventArgs.Empty})
            Assert.Equal("-42.1250", editor.Text)
            DirectCast(form.Controls.Find("btnComputeAbsolute", True).Single(), Button).PerformClick()
            ' The result sentence drops the trailing zero that the mask showed.
            Assert.Equal("The absolute value of -42.125 is 42.125.", CStr(DirectCast(form.Controls.Find("lblComputedResult", True).Single(), UltraFormattedLinkLabel).Value))
        Finally
            form.Close()
        End Try
    End Sub

End Class
