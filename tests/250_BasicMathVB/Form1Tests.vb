' Tests the arithmetic form by typing into its groups of four boxes and reading the totals. The
' totals recompute as each Text changes, with no button. There are four groups, addition and
' sum-function formulas each defined in the designer and at run time. A grand total adds up the
' four group totals.
Imports Basic_Math_VB
Imports Xunit

Public Class Form1Tests

    ''' <summary>
    ''' Finds a control anywhere in the form by name. Single throws unless exactly one matches.
    ''' </summary>
    Private Shared Function Box(form As Form, name As String) As Control
        Return form.Controls.Find(name, True).Single()
    End Function

    ''' <summary>
    ''' Fills the boxes prefix1, prefix2 and so on, in order. For example, prefix txtAddition with
    ''' four values sets txtAddition1 through txtAddition4.
    ''' </summary>
    Private Shared Sub Type(form As Form, prefix As String, ParamArray values() As String)
        For i = 0 To values.Length - 1
            Box(form, prefix & (i + 1)).Text = values(i)
        Next
    End Sub

    <Fact>
    Public Sub DesignerFormulas_AddTheFourBoxes()
        Dim form As New Form1()
        Try
            form.Show()
            Type(form, "txtAddition", "1", "2", "3", "4")
            Assert.Equal("10", Box(form, "txtAdditionTotal").Text)
            Type(form, "txtSumFunction", "5", "5", "5", "5.5")
            ' (20.5).ToString() uses the current culture, so the expected text carries the same
            ' decimal separator as the running culture.
            Assert.Equal((20.5).ToString(), Box(form, "txtSumFunctionTotal").Text)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub RunTimeFormulas_AddTheFourBoxes()
        Dim form As New Form1()
        Try
            form.Show()
            Type(form, "txtAdditionRT", "10", "20", "30", "40")
            Assert.Equal("100", Box(form, "txtAdditionRTTotal").Text)
            ' A negative entry subtracts: 1 + 1 + 1 - 1 = 2.
            Type(form, "txtSumFunctionRT", "1", "1", "1", "-1")
            Assert.Equal("2", Box(form, "txtSumFunctionRTTotal").Text)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub GrandTotal_SumsTheFourTotals_AndFollowsAChange()
        Dim form As New Form1()
        Try
            form.Show()
            Type(form, "txtAddition", "1", "2", "3", "4")
            Type(form, "txtSumFunction", "5", "5", "5", "5")
            Type(form, "txtAdditionRT", "10", "10", "10", "0")
            Type(form, "txtSumFunctionRT", "10", "10", "10", "10")
            ' The group totals 10, 20, 30 and 40 give 100. Changing one box from 1 to 11 raises
            ' its group to 20 and the grand total to 110.
            Assert.Equal("100", Box(form, "txtGrandTotal").Text)
            Box(form, "txtAddition1").Text = "11"
            Assert.Equal("20", Box(form, "txtAdditionTotal").Text)
            Assert.Equal("110", Box(form, "txtGrandTotal").Text)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ABoxThatHoldsNoNumber_ShowsTheValueErrorInItsTotal()
        Dim form As New Form1()
        Try
            form.Show()
            Type(form, "txtAddition", "1", "2", "3", "4")
            Box(form, "txtAddition2").Text = "two"
            ' A box holding no number turns its group total into #VALUE!. Entering a number again
            ' brings the total back.
            Assert.Equal("#VALUE!", Box(form, "txtAdditionTotal").Text)
            Box(form, "txtAddition2").Text = "2"
            Assert.Equal("10", Box(form, "txtAdditionTotal").Text)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub AnEmptiedBox_CountsAsZeroInItsTotalAndTheGrandTotal()
        Dim form As New Form1()
        Try
            form.Show()
            Type(form, "txtAddition", "10", "20", "30", "40")
            Type(form, "txtSumFunctionRT", "1", "2", "3", "4")
            ' Emptied boxes count as zero, so 10 + 20 + 30 = 60 and 1 + 2 + 3 = 6. The other two
            ' groups are empty, so the grand total is 66.
            Box(form, "txtAddition4").Text = ""
            Box(form, "txtSumFunctionRT4").Text = ""
            Assert.Equal("60", Box(form, "txtAdditionTotal").Text)
            Assert.Equal("6", Box(form, "txtSumFunctionRTTotal").Text)
            Assert.Equal("66", Box(form, "txtGrandTotal").Text)
        Finally
            form.Close()
        End Try
    End Sub

End Class
