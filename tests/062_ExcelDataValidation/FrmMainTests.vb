' Helpers and tests for a form that builds one Excel data-validation rule from combos and text
' editors and, on Create, writes output.xls into the current directory. The tests read the file
' back with ClosedXML. Create points the current directory at a fresh temp folder and closes any
' dialog the click opens, returning the dialog captions so tests can check for the "Check Fields"
' warning. Each test deletes its folder in Finally. The helpers are Friend so FormulaTests can use
' them too.
Imports System.IO
Imports System.Reflection
Imports ClosedXML.Excel
Imports Excel_DataValidation
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinTabControl
Imports Xunit

Public Class FrmMainTests

    ''' <summary>
    ''' Recursive lookup by name that expects exactly one match, then a cast to T.
    ''' </summary>
    Friend Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    Friend Shared Function Combo(form As Form, name As String) As UltraComboEditor
        Return Find(Of UltraComboEditor)(form, name)
    End Function

    ' Presses Create in a fresh folder, closing any message box it shows; returns the captions shown.
    Friend Shared Function Create(form As frmMain, folder As String) As List(Of String)
        Dim captions As New List(Of String)()
        ' The timer ticks on the UI thread every 100 ms while the click runs, since a modal dialog
        ' keeps pumping messages. On each tick it records and closes every open form except the
        ' main one. ToList copies the set before Close changes Application.OpenForms.
        Dim closer As New Timer() With {.Interval = 100}
        AddHandler closer.Tick, Sub(s, e)
                                    For Each open As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot form).ToList()
                                        captions.Add(open.Text)
                                        open.Close()
                                    Next
                                End Sub
        ' The form writes output.xls relative to the current directory. The original directory is
        ' restored in Finally even if the click throws.
        Dim current = Environment.CurrentDirectory
        Environment.CurrentDirectory = folder
        closer.Start()
        Try
            Find(Of UltraButton)(form, "btnCreateAndOpen").PerformClick()
        Finally
            ' Disposing the timer stops it, so it cannot close forms during later tests.
            closer.Dispose()
            Environment.CurrentDirectory = current
        End Try
        Return captions
    End Function

    Friend Shared Function NewFolder() As String
        ' A GUID in the name gives each test its own folder, so no test sees another's output.
        Dim folder = Path.Combine(Path.GetTempPath(), "062-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Return folder
    End Function

    ' The stand-in writes an Office Open XML workbook under the name the form gives it.
    Private Shared Function Open(folder As String) As XLWorkbook
        ' The file is read into memory first, so no handle stays open and the Finally block can
        ' delete the folder.
        Return New XLWorkbook(New MemoryStream(File.ReadAllBytes(Path.Combine(folder, "output.xls"))))
    End Function

    Private Shared Function Validation(folder As String) As IXLDataValidation
        Using book = Open(folder)
            ' Single() asserts that the Validation sheet holds exactly one rule.
            Return book.Worksheet("Validation").DataValidations.Single()
        End Using
    End Function

    <Fact>
    Public Sub Load_PicksTheFirstRuleAndFillsTheConstraintsOfWholeNumbers()
        Dim form As New frmMain()
        Try
            form.Show()
            ' Load selects the first rule type and the tab with the same key, the Stop error
            ' style, and the constraint defaults 100 and 1000.
            Assert.Equal("AnyValueDataValidationRule", Combo(form, "cboRuleType").Text)
            Assert.Equal("AnyValueDataValidationRule", Find(Of UltraTabControl)(form, "tabRules").SelectedTab.Key)
            Assert.Equal("Stop", Combo(form, "cboErrorStyle").Text)
            Assert.Equal("GreaterThan", Combo(form, "cboOneConstraintOperator").Text)
            Assert.Equal("100", Find(Of UltraTextEditor)(form, "txtOneConstraintConstraintValue").Text)
            Assert.Equal("1000", Find(Of UltraTextEditor)(form, "txtTwoConstraintValueUpper").Text)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ChoosingARule_SelectsItsTab()
        Dim form As New frmMain()
        Try
            form.Show()
            Combo(form, "cboRuleType").SelectedIndex = 4
            ' As at load, the selected tab's key equals the name of the chosen rule type.
            Assert.Equal("TwoConstraintDataValidationRule", Find(Of UltraTabControl)(form, "tabRules").SelectedTab.Key)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ChoosingACriteria_FillsInASuitableConstraint()
        Dim form As New frmMain()
        Try
            form.Show()
            ' Each criteria choice fills in constraints suited to it: index 1 of the
            ' one-constraint criteria gives 3.25, and index 2 of the two-constraint criteria gives
            ' 3 to 12.
            Combo(form, "cboOneConstraintCriteria").SelectedIndex = 1
            Assert.Equal("3.25", Find(Of UltraTextEditor)(form, "txtOneConstraintConstraintValue").Text)
            Combo(form, "cboTwoConstraintCriteria").SelectedIndex = 2
            Assert.Equal("3", Find(Of UltraTextEditor)(form, "txtTwoConstraintValueLower").Text)
            Assert.Equal("12", Find(Of UltraTextEditor)(form, "txtTwoConstraintValueUpper").Text)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Create_WritesAListRuleWithItsMessages()
        Dim form As New frmMain()
        Dim folder = NewFolder()
        Try
            form.Show()
            ' Rule index 1 is the list rule, and error style index 1 is expected to be written as
            ' Warning. The rule must cover B1 alone and carry the list values, the title and the
            ' input message.
            Combo(form, "cboRuleType").SelectedIndex = 1
            Combo(form, "cboErrorStyle").SelectedIndex = 1
            Create(form, folder)
            Dim rule = Validation(folder)
            Assert.Equal(XLAllowedValues.List, rule.AllowedValues)
            Assert.Contains("Red,Green,Blue", rule.Value)
            Assert.Equal("B1:B1", rule.Ranges.Single().RangeAddress.ToStringRelative())
            Assert.Equal(XLErrorStyle.Warning, rule.ErrorStyle)
            Assert.Equal("Invalid Value", rule.ErrorTitle)
            Assert.Equal("Enter a value.", rule.InputMessage)
            Assert.True(rule.ShowInputMessage)
        Finally
            form.Close()
            Directory.Delete(folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub Create_WritesACustomRuleAndATemporaryValueRightOfItsCell()
        Dim form As New frmMain()
        Dim folder = NewFolder()
        Try
            form.Show()
            Combo(form, "cboRuleType").SelectedIndex = 2
            Create(form, folder)
            Dim rule = Validation(folder)
            Assert.Equal(XLAllowedValues.Custom, rule.AllowedValues)
            ' The custom rule compares B2 with C2, the cell right of it, where the form writes the
            ' value 100.
            Assert.Equal("B2>C2", rule.Value)
            Using book = Open(folder)
                Assert.Equal(100.0, book.Worksheet("Validation").Cell("C2").GetDouble())
            End Using
        Finally
            form.Close()
            Directory.Delete(folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub Create_WritesAOneConstraintRule()
        Dim form As New frmMain()
        Dim folder = NewFolder()
        Try
            form.Show()
            Combo(form, "cboRuleType").SelectedIndex = 3
            Create(form, folder)
            Dim rule = Validation(folder)
            ' Rule index 3 writes a whole-number rule on D1 with the loaded operator and
            ' constraint, GreaterThan 100.
            Assert.Equal(XLAllowedValues.WholeNumber, rule.AllowedValues)
            Assert.Equal(XLOperator.GreaterThan, rule.Operator)
            Assert.Equal("100", rule.Value)
            Assert.Equal("D1:D1", rule.Ranges.Single().RangeAddress.ToStringRelative())
        Finally
            form.Close()
            Directory.Delete(folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub Create_WritesATwoConstraintRule()
        Dim form As New frmMain()
        Dim folder = NewFolder()
        Try
            form.Show()
            Combo(form, "cboRuleType").SelectedIndex = 4
            ' Operator index 1 is expected to become NotBetween, with the loaded bounds 100 and
            ' 1000 as its minimum and maximum.
            Combo(form, "cboTwoConstraintOperator").SelectedIndex = 1
            Create(form, folder)
            Dim rule = Validation(folder)
            Assert.Equal(XLOperator.NotBetween, rule.Operator)
            Assert.Equal("100", rule.MinValue)
            Assert.Equal("1000", rule.MaxValue)
        Finally
            form.Close()
            Directory.Delete(folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub Create_WithAConstraintThatIsNoNumber_WarnsAndWritesNothing()
        Dim form As New frmMain()
        Dim folder = NewFolder()
        Try
            form.Show()
            Combo(form, "cboRuleType").SelectedIndex = 3
            ' "many" is not a number, so Create must show exactly one dialog captioned "Check
            ' Fields" and write no file.
            Find(Of UltraTextEditor)(form, "txtOneConstraintConstraintValue").Text = "many"
            Dim captions = Create(form, folder)
            Assert.Equal({"Check Fields"}, captions)
            Assert.False(File.Exists(Path.Combine(folder, "output.xls")))
        Finally
            form.Close()
            Directory.Delete(folder, True)
        End Try
    End Sub

End Class
