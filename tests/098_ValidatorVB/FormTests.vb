' Exercises the validator sample form: the date range set at load, the validation trigger radio
' buttons, the error appearance check box, the minimum and maximum date bounds, and grid cells
' checked against an editor's condition. Run builds and shows a new form and gets its validator.
' It then subscribes a handler that collects every ValidationError event into a list, passes the
' form, validator and list to the test, and closes the form afterwards. Field reads designer
' members through non-public instance properties, so the tests see the same objects the form's
' handlers use.
Imports System.Reflection
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinSchedule
Imports Validator_VB
Imports Xunit

Public Class FormTests

    ''' <summary>
    ''' Looks the name up as a non-public instance property, not a field. A missing name makes
    ''' GetProperty return Nothing and the call throw, and a wrong type fails the DirectCast.
    ''' </summary>
    Private Shared Function Field(Of T)(form As Form, name As String) As T
        Return DirectCast(form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(form, Nothing), T)
    End Function

    Private Shared Sub Run(test As Action(Of frmUltraWinValidator, UltraValidator, List(Of ValidationErrorEventArgs)))
        Dim form As New frmUltraWinValidator()
        Try
            form.Show()
            Application.DoEvents()
            Dim validator = Field(Of UltraValidator)(form, "ultraValidator1")
            Dim errors As New List(Of ValidationErrorEventArgs)
            ' The handler is added after Show and DoEvents, so errors raised while the form loads
            ' are not collected. Each list holds only what the test itself causes.
            AddHandler validator.ValidationError, Sub(s, e) errors.Add(e)
            test(form, validator, errors)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Load_GivesTheDateARangeBetweenTheBounds()
        Run(Sub(form, validator, errors)
                ' Load is expected to range the date between its initial bounds, 1 and 30 April
                ' 2008.
                Dim range = DirectCast(validator.GetValidationSettings(Field(Of UltraCalendarCombo)(form, "uccDate")).Condition, RangeCondition)
                Assert.Equal(New Date(2008, 4, 1), range.MinimumValue)
                Assert.Equal(New Date(2008, 4, 30), range.MaximumValue)
                Assert.Empty(errors)
            End Sub)
    End Sub

    <Fact>
    Public Sub ProgrammaticTrigger_EnablesValidateButton_AndValidateReportsEmptyRequiredBoxes()
        Run(Sub(form, validator, errors)
                Field(Of RadioButton)(form, "optValidationTriggerProgrammatic").Checked = True
                Assert.Equal(ValidationTrigger.Programmatic, validator.ValidationTrigger)
                Dim button = Field(Of UltraButton)(form, "btnValidate")
                Assert.True(button.Enabled)
                ' Filling these two boxes leaves the empty text editor and the balloon tip box as
                ' the required fields that should fail.
                Field(Of TextBox)(form, "textBox1").Text = "filled"
                Field(Of TextBox)(form, "txtNotificationMessageBox").Text = "filled"
                button.PerformClick()
                Dim failed = errors.Select(Function(e) e.Control.Name).ToList()
                Assert.Contains("ultraTextEditor1", failed)
                Assert.Contains("txtNotificationBalloonTip", failed)
                Assert.DoesNotContain("textBox1", failed)
                ' The date is not reported, so its value at load lies within the range.
                Assert.DoesNotContain("uccDate", failed)
                ' Going back to the default trigger disables the validate button again.
                Field(Of RadioButton)(form, "optValidationTriggerDefault").Checked = True
                Assert.False(button.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub ErrorAppearanceCheck_SetsRedAndResetClearsIt()
        Run(Sub(form, validator, errors)
                Dim check = Field(Of UltraCheckEditor)(form, "chkErrorAppearance")
                check.Checked = True
                Assert.Equal(Color.Red, validator.ErrorAppearance.BackColor)
                Assert.Equal(Color.White, validator.ErrorAppearance.ForeColor)
                check.Checked = False
                Assert.True(validator.ErrorAppearance.BackColor.IsEmpty)
                Assert.True(validator.ErrorAppearance.ForeColor.IsEmpty)
            End Sub)
    End Sub

    <Fact>
    Public Sub MovingTheMinimumPastTheDate_ReportsTheDateMessage()
        Run(Sub(form, validator, errors)
                Dim minDate = New Date(2008, 4, 20)
                ' Moving the minimum to 20 April raises exactly one error, for the date combo,
                ' whose value then lies before the new minimum. Its message quotes both bounds as
                ' short dates.
                Field(Of UltraCalendarCombo)(form, "uccMinDate").Value = minDate
                Dim dateError = errors.Single()
                Assert.Equal("uccDate", dateError.Control.Name)
                Assert.Equal(String.Format("Date must be between '{0}' and '{1}'", minDate.ToShortDateString(), New Date(2008, 4, 30).ToShortDateString()),
                             dateError.NotificationSettings.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub LeavingAnEmptyRequiredEditor_ShowsTheErrorAppearance_AndKeepsTheFocus()
        Run(Sub(form, validator, errors)
                Field(Of UltraCheckEditor)(form, "chkErrorAppearance").Checked = True
                Dim editor = Field(Of UltraTextEditor)(form, "ultraTextEditor1")
                Dim box = Field(Of TextBox)(form, "textBox1")
                box.Text = "filled"
                Field(Of TextBox)(form, "txtNotificationMessageBox").Text = "filled"
                ' Focusing the editor and then the box makes the editor lose focus while empty.
                ' The validator keeps the focus on it and paints it with the error appearance.
                editor.Focus()
                box.Focus()
                Assert.True(editor.Focused)
                Assert.Equal("ultraTextEditor1", errors.First().Control.Name)
                Assert.Equal(Color.Red, editor.BackColor)
                ' Once the editor holds text, focus can move on and the red back colour goes away.
                editor.Text = "filled"
                box.Focus()
                Assert.True(box.Focused)
                Assert.NotEqual(Color.Red, editor.BackColor)
            End Sub)
    End Sub

    <Fact>
    Public Sub CrossedBounds_RemoveTheDateCheck_UntilTheyAreValidAgain()
        Run(Sub(form, validator, errors)
                Dim uccDate = Field(Of UltraCalendarCombo)(form, "uccDate")
                ' A minimum of 10 May passes the 30 April maximum, so the date's condition is
                ' removed and nothing is reported. Setting a maximum of 20 May makes the bounds
                ' valid again, which restores the check with its caption. The date, now below the
                ' new minimum, is then reported once.
                Field(Of UltraCalendarCombo)(form, "uccMinDate").Value = New Date(2008, 5, 10)
                Assert.Null(validator.GetValidationSettings(uccDate).Condition)
                Assert.Empty(errors)
                Field(Of UltraCalendarCombo)(form, "uccMaxDate").Value = New Date(2008, 5, 20)
                Assert.Equal("Invalid Date", validator.GetValidationSettings(uccDate).NotificationSettings.Caption)
                Assert.Equal("uccDate", errors.Single().Control.Name)
            End Sub)
    End Sub

    <Fact>
    Public Sub GridCellBelowTheEditorsCondition_IsReported_AndKeepsItsValue()
        Run(Sub(form, validator, errors)
                Dim tabs = Field(Of Infragistics.Win.UltraWinTabControl.UltraTabControl)(form, "ultraTabControl1")
                ' The grid is on the second tab; DoEvents lets it be created and laid out before
                ' its rows are read.
                tabs.SelectedTab = tabs.Tabs(1)
                Application.DoEvents()
                Dim grid = Field(Of Infragistics.Win.UltraWinGrid.UltraGrid)(form, "ultraGrid1")
                Dim cell = grid.Rows(2).Cells(0)
                Dim before = cell.Value
                grid.ActiveCell = cell
                grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode)
                ' While in edit mode the grid hosts a single TextBox for the cell. Typing 3 there
                ' and leaving edit mode validates it against the condition of
                ' uneIntegerGreaterThan10.
                grid.Controls.OfType(Of TextBox)().Single().Text = "3"
                grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.ExitEditMode)
                Assert.Same(Field(Of UltraNumericEditor)(form, "uneIntegerGreaterThan10"), errors.Single().Control)
                ' The error is reported against that editor, not the grid, and the rejected text
                ' does not replace the cell's value.
                Assert.Equal(before, cell.Value)
            End Sub)
    End Sub

End Class
