' Demonstrates a validator on a form by checking one date editor against a range set by two other
' date editors, while radio buttons choose when validation runs. On load the form applies a style
' library and then builds the range condition. Any later change to either bound rebuilds or
' removes that condition. When the date editor fails validation, the error handler rewrites the
' message using the current bounds, and a check box switches the error colours.
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win
Imports Infragistics.Win.AppStyling
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Shared

Public Class frmUltraWinValidator

    ''' <summary>
    ''' Keeps the date editor's rule in step with the bound editors. For example, min 1 Jan and max
    ''' 31 Jan gives a range rule, while min 5 Feb and max 1 Feb clears the settings so no range is
    ''' enforced.
    ''' </summary>
    Private Sub UpdateDateCondition()
        Dim minDate As Date = CDate(uccMinDate.Value)
        Dim maxDate As Date = CDate(uccMaxDate.Value)

        If minDate > maxDate Then
            ' remove the validation settings if minDate is greater than maxDate.
            Me.ultraValidator1.SetValidationSettings(Me.uccDate, Nothing)
        Else
            Dim vs As ValidationSettings = Me.ultraValidator1.GetValidationSettings(Me.uccDate)
            ' DirectCast gives Nothing while no condition is set yet, which is how the first call
            ' is detected and a new RangeCondition is created.
            Dim rangeCondition As RangeCondition = DirectCast(vs.Condition, RangeCondition)
            If rangeCondition Is Nothing Then
                rangeCondition = New RangeCondition(minDate, maxDate, GetType(DateTime))
                vs.NotificationSettings.Caption = "Invalid Date"
                vs.Condition = rangeCondition
            Else
                rangeCondition.MinimumValue = minDate
                rangeCondition.MaximumValue = maxDate
            End If

            ' Validates at once so the editor's error state reflects the new bounds without
            ' waiting for the chosen trigger.
            Me.ultraValidator1.Validate(Me.uccDate)
        End If
    End Sub

    Private Sub frmUltraWinValidator_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        If (Not Me.DesignMode) Then

            ' Get previously prepared StyleLibrary as .ISL file and load it so color, 
            ' resource and image settings can be applied to the entire application.
            Dim style As GetStyleLibrary = New GetStyleLibrary
            StyleManager.Load(style.GetIsl())
        End If

        ' ensure that the date condition is set after the form has loaded.
        Me.UpdateDateCondition()
    End Sub

    ''' <summary>
    ''' Each button's Tag holds a ValidationTrigger member name. The handler also fires for the
    ''' button being unchecked, so only the checked one is acted on.
    ''' </summary>
    Private Sub optValidation_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles optValidationTriggerProgrammatic.CheckedChanged, optValidationTriggerOnPropertyValueChanged.CheckedChanged, optValidationTriggerOnValidating.CheckedChanged, optValidationTriggerDefault.CheckedChanged
        Dim optionButton As RadioButton = CType(sender, RadioButton)
        If (optionButton.Checked) Then
            Dim validationTriggerName As String = CStr(optionButton.Tag)

            If (Not validationTriggerName Is Nothing) Then
                Dim trigger As ValidationTrigger = CType([Enum].Parse(GetType(ValidationTrigger), validationTriggerName), ValidationTrigger)
                Me.ultraValidator1.ValidationTrigger = trigger

                ' Manual validation makes sense only when the trigger is Programmatic.
                Me.btnValidate.Enabled = (trigger = ValidationTrigger.Programmatic)
            End If
        End If
    End Sub

    Private Sub btnValidate_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnValidate.Click
        Me.ultraValidator1.Validate()
    End Sub

    Private Sub chkErrorAppearance_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkErrorAppearance.CheckedChanged
        If CType(sender, UltraCheckEditor).Checked Then
            Me.ultraValidator1.ErrorAppearance.BackColor = Color.Red
            Me.ultraValidator1.ErrorAppearance.ForeColor = Color.White
        Else
            ' Reset returns the error appearance to its defaults instead of leaving the red and
            ' white colours.
            Me.ultraValidator1.ErrorAppearance.Reset()
        End If
    End Sub

    Private Sub uccMinDate_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles uccMinDate.ValueChanged
        Me.UpdateDateCondition()
    End Sub

    Private Sub uccMaxDate_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles uccMaxDate.ValueChanged
        Me.UpdateDateCondition()
    End Sub

    Private Sub ultraValidator1_ValidationError(ByVal sender As Object, ByVal e As ValidationErrorEventArgs) Handles ultraValidator1.ValidationError
        ' The text is built when the error occurs, so it always shows the bounds in force at that
        ' moment.
        If Object.ReferenceEquals(e.Control, Me.uccDate) Then
            Dim minDate As Date = CDate(uccMinDate.Value)
            Dim maxDate As Date = CDate(uccMaxDate.Value)

            e.NotificationSettings.Text = String.Format("Date must be between '{0}' and '{1}'", _
                                                         minDate.ToShortDateString(), maxDate.ToShortDateString())
        End If
    End Sub

    Public Sub New()
        InitializeComponent()

    End Sub
End Class
