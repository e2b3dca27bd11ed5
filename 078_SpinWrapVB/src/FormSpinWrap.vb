' Demonstrates Infragistics spin-button editors with SpinWrap turned on, where five target editors
' (numeric, currency, date-time, masked edit, calendar combo) each get a pair of Min/Max editors
' that set their bounds live. The Load handler configures the targets, raises the
' spinnableControlsInitialized flag, then copies spin settings and bounds into the Min/Max pairs
' and finally writes the bound labels. After that, each Min or Max ValueChanged handler pushes its
' value to the target, refreshes the label and tooltip, narrows the partner editor so the minimum
' cannot pass the maximum, and clamps the target's value into the new range. A set of check
' editors toggles SpinWrap on the target whose name follows their two-character prefix.
#Region "Using directives"
Imports Infragistics.Win
Imports Infragistics.Win.AppStyling
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinMaskedEdit
Imports Infragistics.Win.Misc
#End Region

''' <summary>
''' Form that hosts the five wrapping editors, their Min/Max bound editors, the bound labels and the
''' SpinWrap check editors.
''' </summary>
Public Class FormSpinWrap

#Region "Main Method"
    ''' <summary>
    ''' Windows Forms needs a single-threaded apartment on the UI thread for COM-based features such
    ''' as the clipboard and drag-and-drop.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        Application.Run(New FormSpinWrap)

    End Sub
#End Region

#Region "Constructor"
    ''' <summary>
    ''' InitializeComponent creates every designer control, so it must run before the Load handler
    ''' touches any of them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
#End Region

#Region "FormSpinWrap_Load"


    ''' <summary>
    ''' Sets up the target editors first, because both the flag and the later initializers read
    ''' their bounds and styles.
    ''' </summary>
    Private Sub FormSpinWrap_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The object from GetIsl is handed to the AppStyling StyleManager, which styles the
        ' Infragistics controls before they are configured below.
        Dim slk As New GetStyleLibrary
        StyleManager.Load(slk.GetIsl())

        'UltraNumericEditor Properties-- initialize
        ultraNumericEditor1.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        ' Later copied onto the Min/Max numeric editors, so a change here also changes how they
        ' look.
        ultraNumericEditor1.SpinButtonAlignment = Infragistics.Win.ButtonAlignment.Left
        ' With wrapping on, spinning up past MaxValue goes back to MinValue instead of stopping at
        ' the limit.
        ultraNumericEditor1.SpinWrap = True
        ' Double is needed so the fractional bounds 10.15 and 10.3 are kept exactly as typed.
        ultraNumericEditor1.NumericType = NumericType.Double
        ultraNumericEditor1.MinValue = 10.15
        ultraNumericEditor1.MaxValue = 10.3
        ' The starting value 10.2 sits inside 10.15..10.3, so the editor opens in a valid state.
        ultraNumericEditor1.Value = 10.2

        'UltraCurrencyEditor Properties-- initialize
        ultraCurrencyEditor1.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        ultraCurrencyEditor1.SpinButtonAlignment = Infragistics.Win.ButtonAlignment.Left
        ultraCurrencyEditor1.SpinWrap = True
        ' Two digits before and two after the decimal point, so any value up to 99.99 fits; the
        ' 9.00..9.50 range below fits easily.
        ultraCurrencyEditor1.MaskInput = "$nn.nn"
        ' IncludeLiterals keeps the dollar sign and decimal point in the displayed text.
        ultraCurrencyEditor1.MaskDisplayMode = MaskMode.IncludeLiterals
        ' The D suffix makes these Decimal literals, matching the CDec comparisons in the currency
        ' handlers.
        ultraCurrencyEditor1.MinValue = 9D
        ultraCurrencyEditor1.MaxValue = 9.5D
        ultraCurrencyEditor1.Value = 9.25D

        'UltraDateTimeEditor - initialize
        ultraDateTimeEditor1.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        ultraDateTimeEditor1.SpinButtonAlignment = Infragistics.Win.ButtonAlignment.Left
        ultraDateTimeEditor1.SpinWrap = True
        ' {LOC} makes the mask follow the current culture's date and time ordering, and the
        ' Min/Max date editors copy this mask.
        ultraDateTimeEditor1.MaskInput = "{LOC}mm/dd/yyyy hh:mm:ss tt"
        ' Date.Now, used as the start value, falls inside this 1990..2050 range until the upper
        ' bound passes.
        ultraDateTimeEditor1.MinDate = New Date(1990, 6, 1, 8, 0, 0)
        ultraDateTimeEditor1.MaxDate = New Date(2050, 8, 15, 0, 0, 0)
        ultraDateTimeEditor1.Value = Date.Now

        'UltraWinMaskedEdit - inititialize
        ultraMaskedEdit1.SpinButtonDisplayStyle = Infragistics.Win.SpinButtonDisplayStyle.OnLeft
        ultraMaskedEdit1.SpinWrap = True
        ' The same resource mask is reused for the calendar combo Min/Max editors.
        ultraMaskedEdit1.InputMask = My.Resources.CalendarMask
        ultraMaskedEdit1.MinValue = New Date(1990, 1, 1)
        ultraMaskedEdit1.MaxValue = New Date(2050, 12, 31)
        ultraMaskedEdit1.Value = Date.Now

        'UltraCalendarCombo -- initialize
        'Note that the UltraCalendarCombo Mask property is set through the UltraCalendarInfo object.
        ultraCalendarCombo1.SpinButtonsVisible = True
        ' Each spin click moves the calendar combo by one day.
        ultraCalendarCombo1.SpinButtonIncrement = Infragistics.Win.UltraWinSchedule.SpinIncrementUnit.Days
        ultraCalendarCombo1.SpinButtonIncrementValue = 1
        ultraCalendarCombo1.SpinWrap = True

        'UltraCalendarInfo - add min/max
        ultraCalendarInfo1.MinDate = New Date(2000, 6, 1)
        ultraCalendarInfo1.MaxDate = New Date(2050, 8, 15)
        ultraCalendarCombo1.Value = Date.Now
        ' Linking the calendar info is what applies its MinDate and MaxDate to the combo.
        ultraCalendarCombo1.CalendarInfo = ultraCalendarInfo1

        ' The flag is raised only after every target is configured; until then the check handler
        ' and InitializeMinMaxEditors do nothing, so CheckedChanged events raised while the
        ' designer sets up the form have no effect.
        spinnableControlsInitialized = True
        ' Any ValueChanged handlers raised by these assignments write back the same bounds the
        ' targets already have.
        InitializeMinMaxEditors()
        ' Runs last because the labels read the target bounds set above.
        InitializeLabels()

    End Sub
#End Region

#Region "ultraNumericEditorMin_ValueChanged"
    ''' <summary>
    ''' Applies a new lower bound: it sets the target, updates the label, raises the Max editor's
    ''' floor and clamps the value. Example: the minimum is raised to 10.25 while the value is 10.2,
    ''' so the value becomes 10.25.
    ''' </summary>
    Private Sub ultraNumericEditorMin_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraNumericEditorMin.ValueChanged
        ultraNumericEditor1.MinValue = ultraNumericEditorMin.Value
        ' "f" is fixed-point with the culture's default decimal digits, so 10.15 shows as "10.15".
        lblMinUltraNumericEditor.Text = CDbl(ultraNumericEditor1.MinValue).ToString("f")
        ' Stops the Max editor from being set below the new minimum.
        ultraNumericEditorMax.MinValue = ultraNumericEditorMin.Value
        'adjust control's value if it is less than the min value
        If CDbl(ultraNumericEditor1.Value) < CDbl(ultraNumericEditor1.MinValue) Then
            ultraNumericEditor1.Value = ultraNumericEditor1.MinValue
        End If
    End Sub
#End Region

#Region "ultraNumericEditorMax_ValueChanged"
    ''' <summary>
    ''' Mirrors the Min handler for the upper bound, wrapped in Try so that a rejected bound resets
    ''' the Max editor rather than raising an error.
    ''' </summary>
    Private Sub ultraNumericEditorMax_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraNumericEditorMax.ValueChanged
        Try
            ' Max editor values can be rejected by the target here, which sends control to the
            ' Catch block.
            ultraNumericEditor1.MaxValue = ultraNumericEditorMax.Value
            lblMaxUltraNumericEditor.Text = CDbl(ultraNumericEditor1.MaxValue).ToString("f")
            ' Caps the Min editor at the new maximum so the two bounds cannot cross.
            ultraNumericEditorMin.MaxValue = ultraNumericEditorMax.Value
            'adjust control's value if it is greater than the max value
            If CDbl(ultraNumericEditor1.Value) > CDbl(ultraNumericEditor1.MaxValue) Then
                ' Example: the maximum is lowered to 10.18 while the value is 10.2, so the value
                ' drops to 10.18.
                ultraNumericEditor1.Value = ultraNumericEditor1.MaxValue
            End If

        Catch ex As Exception
            ' This might throw an exception, so just keep the ultraNumericEditorMax editor from
            ' ending up in an invalid state.
            ultraNumericEditorMax.Value = ultraNumericEditorMax.MinValue
        End Try
    End Sub
#End Region

#Region "ultraCurrencyEditorMin_ValueChanged"
    ''' <summary>
    ''' Same bound-push-and-clamp sequence as the numeric Min handler, using Decimal comparisons.
    ''' </summary>
    Private Sub ultraCurrencyEditorMin_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraCurrencyEditorMin.ValueChanged
        ultraCurrencyEditor1.MinValue = ultraCurrencyEditorMin.Value
        ' "c" formats with the current culture's currency symbol and decimal digits.
        lblMinUltraCurrencyEditor.Text = ultraCurrencyEditor1.MinValue.ToString("c")
        ultraCurrencyEditorMax.MinValue = ultraCurrencyEditorMin.Value
        'adjust control's value if it is less than the min value
        If CDec(ultraCurrencyEditor1.Value) < CDec(ultraCurrencyEditor1.MinValue) Then
            ultraCurrencyEditor1.Value = ultraCurrencyEditor1.MinValue
        End If
    End Sub
#End Region

#Region "ultraCurrencyEditorMax_ValueChanged"
    ''' <summary>
    ''' Unlike the other Max handlers, this one first forces the maximum to be greater than or equal
    ''' to the minimum. Example: the minimum is 9.00 and the maximum is spun to 8.75, so value
    ''' becomes 9.00, the Max editor is reset to 9.00, and the target's MaxValue is 9.00.
    ''' </summary>
    Private Sub ultraCurrencyEditorMax_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraCurrencyEditorMax.ValueChanged
        Try
            Dim value As Object
            ' Both sides are Object, so this comparison is resolved at run time on the boxed
            ' values.
            If ultraCurrencyEditorMax.Value > ultraCurrencyEditorMin.Value Then
                value = ultraCurrencyEditorMax.Value
            Else
                value = ultraCurrencyEditorMin.Value
                ' Writing the Max editor's Value here can raise this handler again with the
                ' corrected value.
                ultraCurrencyEditorMax.Value = CDec(value)
            End If

            ultraCurrencyEditor1.MaxValue = CDec(value)
            lblMaxUltraCurrencyEditor.Text = ultraCurrencyEditor1.MaxValue.ToString("c")
            ' Uses the possibly corrected Max editor value as the Min editor's ceiling.
            ultraCurrencyEditorMin.MaxValue = ultraCurrencyEditorMax.Value
            'adjust control's value if it is greater than the max value
            If CDec(ultraCurrencyEditor1.Value) > CDec(ultraCurrencyEditor1.MaxValue) Then
                ' Clamps the current currency value down to the new upper bound.
                ultraCurrencyEditor1.Value = ultraCurrencyEditor1.MaxValue
            End If

        Catch ex As Exception
            ' This might throw an exception, so just keep the ultraCurrencyEditorMax editor from
            ' ending up in an invalid state.
            ultraCurrencyEditorMax.Value = ultraCurrencyEditorMin.Value
        End Try
    End Sub
#End Region

#Region "ultraDateTimeEditorMin_ValueChanged"
    ''' <summary>
    ''' Date version of the Min handler; MinDate is a Date, so no cast is needed when reading it
    ''' back.
    ''' </summary>
    Private Sub ultraDateTimeEditorMin_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraDateTimeEditorMin.ValueChanged
        ultraDateTimeEditor1.MinDate = CDate(ultraDateTimeEditorMin.Value)
        ' The label shows only the date, and the tooltip below carries the full date and time that
        ' the short form drops.
        lblMinUltraDateTimeEditor.Text = ultraDateTimeEditor1.MinDate.ToShortDateString()
        toolTip1.SetToolTip(lblMinUltraDateTimeEditor, ultraDateTimeEditor1.MinDate.ToString())
        ' The Max date editor's floor follows the new minimum.
        ultraDateTimeEditorMax.MinDate = CDate(ultraDateTimeEditorMin.Value)
        'adjust control's value if it is less than the min value
        If CDate(ultraDateTimeEditor1.Value) < ultraDateTimeEditor1.MinDate Then
            ultraDateTimeEditor1.Value = ultraDateTimeEditor1.MinDate
        End If
    End Sub
#End Region

#Region "ultraDateTimeEditorMax_ValueChanged"
    ''' <summary>
    ''' Date version of the Max handler; on failure the Max editor falls back to the Min editor's
    ''' current value.
    ''' </summary>
    Private Sub ultraDateTimeEditorMax_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraDateTimeEditorMax.ValueChanged
        Try
            ultraDateTimeEditor1.MaxDate = CDate(ultraDateTimeEditorMax.Value)
            lblMaxUltraDateTimeEditor.Text = ultraDateTimeEditor1.MaxDate.ToShortDateString()
            toolTip1.SetToolTip(lblMaxUltraDateTimeEditor, ultraDateTimeEditor1.MaxDate.ToString())
            ' The Min date editor's ceiling follows the new maximum.
            ultraDateTimeEditorMin.MaxDate = CDate(ultraDateTimeEditorMax.Value)
            'adjust control's value if it is greater than the max value
            If CDate(ultraDateTimeEditor1.Value) > ultraDateTimeEditor1.MaxDate Then
                ' Example: the maximum is set to a day before the current value, so the value is
                ' moved back to that maximum.
                ultraDateTimeEditor1.Value = ultraDateTimeEditor1.MaxDate
            End If

        Catch ex As Exception
            ' This might throw an exception, so just keep the ultraDateTimeEditorMax editor from
            ' ending up in an invalid state.
            ultraDateTimeEditorMax.Value = ultraDateTimeEditorMin.Value
        End Try
    End Sub
#End Region

#Region "maskedEditMin_ValueChanged"
    ''' <summary>
    ''' The masked edit stores its bounds as Object, so every read goes through CDate.
    ''' </summary>
    Private Sub maskedEditMin_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles maskedEditMin.ValueChanged
        ultraMaskedEdit1.MinValue = maskedEditMin.Value
        lblMinUltraMaskedEdit.Text = CDate(ultraMaskedEdit1.MinValue).ToShortDateString()
        toolTip1.SetToolTip(lblMinUltraMaskedEdit, CDate(ultraMaskedEdit1.MinValue).ToString())
        ' The partner editor uses MinDate, so its value is converted to Date first.
        maskedEditMax.MinDate = CDate(maskedEditMin.Value)
        'adjust control's value if it is less than the min value
        If CDate(ultraMaskedEdit1.Value) < CDate(ultraMaskedEdit1.MinValue) Then
            ' Clamps the masked edit's date up to the new lower bound.
            ultraMaskedEdit1.Value = ultraMaskedEdit1.MinValue
        End If
    End Sub
#End Region

#Region "maskedEditMax"
    ''' <summary>
    ''' Masked edit version of the Max handler; on failure the Max editor returns to its own
    ''' MinDate, which tracks the current minimum.
    ''' </summary>
    Private Sub maskedEditMax_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles maskedEditMax.ValueChanged
        Try
            ultraMaskedEdit1.MaxValue = maskedEditMax.Value
            lblMaxUltraMaskedEdit.Text = CDate(ultraMaskedEdit1.MaxValue).ToShortDateString()
            toolTip1.SetToolTip(lblMaxUltraMaskedEdit, CDate(ultraMaskedEdit1.MaxValue).ToString())
            ' Caps the Min editor at the new maximum.
            maskedEditMin.MaxDate = CDate(maskedEditMax.Value)
            'adjust control's value if it is greater than the max value
            If CDate(ultraMaskedEdit1.Value) > CDate(ultraMaskedEdit1.MaxValue) Then
                ultraMaskedEdit1.Value = ultraMaskedEdit1.MaxValue
            End If

        Catch ex As Exception
            ' This might throw an exception, so just keep the maskedEditMax editor from
            ' ending up in an invalid state.
            maskedEditMax.Value = maskedEditMax.MinDate
        End Try
    End Sub
#End Region

#Region "calendarComboMin_ValueChanged"
    ''' <summary>
    ''' Writing to ultraCalendarInfo1 changes the calendar combo's range, because the combo is
    ''' linked to it in the Load handler.
    ''' </summary>
    Private Sub calendarComboMin_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles calendarComboMin.ValueChanged
        ultraCalendarInfo1.MinDate = CDate(calendarComboMin.Value)
        lblMinUltraCalendarCombo.Text = ultraCalendarInfo1.MinDate.ToShortDateString()
        toolTip1.SetToolTip(lblMinUltraCalendarCombo, ultraCalendarInfo1.MinDate.ToString())
        ' The Max calendar editor cannot be set below the new minimum.
        calendarComboMax.MinDate = CDate(calendarComboMin.Value)
        'adjust control's value if it is less than the min value
        If CDate(ultraCalendarCombo1.Value) < ultraCalendarInfo1.MinDate Then
            ' Moves the calendar combo's date forward when it now lies before the minimum.
            ultraCalendarCombo1.Value = ultraCalendarInfo1.MinDate
        End If
    End Sub
#End Region

#Region "calendarComboMax"
    ''' <summary>
    ''' Calendar version of the Max handler; on failure the Max editor returns to its own MinDate.
    ''' </summary>
    Private Sub calendarComboMax_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles calendarComboMax.ValueChanged
        Try
            ultraCalendarInfo1.MaxDate = CDate(calendarComboMax.Value)
            lblMaxUltraCalendarCombo.Text = ultraCalendarInfo1.MaxDate.ToShortDateString()
            toolTip1.SetToolTip(lblMaxUltraCalendarCombo, ultraCalendarInfo1.MaxDate.ToString())
            ' Caps the Min calendar editor at the new maximum.
            calendarComboMin.MaxDate = CDate(calendarComboMax.Value)
            'adjust control's value if it is greater than the max value
            If CDate(ultraCalendarCombo1.Value) > ultraCalendarInfo1.MaxDate Then
                ' Moves the calendar combo's date back when it now lies past the maximum.
                ultraCalendarCombo1.Value = ultraCalendarInfo1.MaxDate
            End If

        Catch ex As Exception
            ' This might throw an exception, so just keep the calendarComboMax editor from
            ' ending up in an invalid state.
            calendarComboMax.Value = calendarComboMax.MinDate
        End Try

    End Sub
#End Region

#Region "CheckEditor_CheckedChanged"
    ''' <summary>
    ''' One handler serves all five check editors; the target is chosen from the sender's name, not
    ''' from a per-control handler.
    ''' </summary>
    Private Sub CheckEditor_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) _
        Handles ckUltraCalendarCombo.CheckedChanged, _
        ckUltraCurrencyEditor.CheckedChanged, _
        ckUltraDateTimeEditor.CheckedChanged, _
        ckUltraMaskedEdit.CheckedChanged, _
        ckUltraNumericEditor.CheckedChanged

        ' The TypeOf test guards the DirectCast below, and the flag ignores events raised before
        ' the Load handler finishes.
        If (spinnableControlsInitialized) AndAlso (TypeOf sender Is UltraCheckEditor) Then
            Dim checkEditor As UltraCheckEditor = DirectCast(sender, UltraCheckEditor)
            Dim newValue As Boolean = checkEditor.Checked
            ' Example: "ckUltraNumericEditor" loses its first two characters and becomes
            ' "UltraNumericEditor", which matches the first Case.
            Dim editorName As String = GetEditorNameFromControlName(checkEditor.Name, GetType(UltraCheckEditor))

            ' A name that matches no Case is ignored, so renaming a check editor without keeping
            ' the "ck" prefix plus the exact editor text disconnects it.
            Select Case editorName


                Case "UltraNumericEditor"
                    ultraNumericEditor1.SpinWrap = newValue

                Case "UltraCurrencyEditor"
                    ultraCurrencyEditor1.SpinWrap = newValue

                Case "UltraDateTimeEditor"
                    ultraDateTimeEditor1.SpinWrap = newValue

                Case "UltraMaskedEdit"
                    ultraMaskedEdit1.SpinWrap = newValue

                Case "UltraCalendarCombo"
                    ultraCalendarCombo1.SpinWrap = newValue

            End Select
        End If
    End Sub
#End Region

#Region "InitializeMinMaxEditors"
    ''' <summary>
    ''' Sets up all five Min/Max pairs, but only after the flag is raised at the end of the Load
    ''' handler.
    ''' </summary>
    Private Sub InitializeMinMaxEditors()


        If spinnableControlsInitialized Then
            InitializeMinMaxUltraNumericEditor()
            InitializeMinMaxUltraCurrencyEditor()
            InitializeMinMaxUltraDateTimeEditor()
            InitializeMinMaxUltraWinMaskedEdit()
            InitializeMinMaxUltraCalendarCombo()
        End If


    End Sub
#End Region

#Region "InitializeMinMaxUltraNumericEditor"
    ''' <summary>
    ''' The Min/Max editors copy the target's style and numeric type so they display the same way.
    ''' Wrapping is off so a bound stops at its limit instead of jumping to the other end and
    ''' inverting the range.
    ''' </summary>
    Private Sub InitializeMinMaxUltraNumericEditor()


        ultraNumericEditorMin.SpinButtonDisplayStyle = ultraNumericEditor1.SpinButtonDisplayStyle
        ultraNumericEditorMax.SpinButtonDisplayStyle = ultraNumericEditor1.SpinButtonDisplayStyle
        ultraNumericEditorMin.SpinButtonAlignment = ultraNumericEditor1.SpinButtonAlignment
        ultraNumericEditorMax.SpinButtonAlignment = ultraNumericEditor1.SpinButtonAlignment
        ultraNumericEditorMin.SpinWrap = False
        ultraNumericEditorMax.SpinWrap = False
        ultraNumericEditorMin.NumericType = ultraNumericEditor1.NumericType
        ultraNumericEditorMax.NumericType = ultraNumericEditor1.NumericType
        ' Values are set first, then the cross limits: the Min ceiling becomes the current maximum
        ' (10.3) and the Max floor becomes the current minimum (10.15).
        ultraNumericEditorMin.Value = ultraNumericEditor1.MinValue
        ultraNumericEditorMax.Value = ultraNumericEditor1.MaxValue
        ultraNumericEditorMin.MaxValue = ultraNumericEditorMax.Value
        ultraNumericEditorMax.MinValue = ultraNumericEditorMin.Value


    End Sub
#End Region

#Region "InitializeMinMaxUltraCurrencyEditor"
    ''' <summary>
    ''' Same pattern as the numeric pair, with the currency mask and display mode copied so bounds
    ''' show as "$nn.nn".
    ''' </summary>
    Private Sub InitializeMinMaxUltraCurrencyEditor()


        ultraCurrencyEditorMin.SpinButtonDisplayStyle = ultraCurrencyEditor1.SpinButtonDisplayStyle
        ultraCurrencyEditorMax.SpinButtonDisplayStyle = ultraCurrencyEditor1.SpinButtonDisplayStyle
        ultraCurrencyEditorMin.SpinButtonAlignment = ultraCurrencyEditor1.SpinButtonAlignment
        ultraCurrencyEditorMax.SpinButtonAlignment = ultraCurrencyEditor1.SpinButtonAlignment
        ultraCurrencyEditorMin.SpinWrap = False
        ultraCurrencyEditorMax.SpinWrap = False
        ultraCurrencyEditorMin.MaskInput = ultraCurrencyEditor1.MaskInput
        ultraCurrencyEditorMax.MaskInput = ultraCurrencyEditor1.MaskInput
        ultraCurrencyEditorMin.MaskDisplayMode = ultraCurrencyEditor1.MaskDisplayMode
        ultraCurrencyEditorMax.MaskDisplayMode = ultraCurrencyEditor1.MaskDisplayMode
        ' The Min and Max editors start at 9.00 and 9.50, and then each becomes the other's limit.
        ultraCurrencyEditorMin.Value = ultraCurrencyEditor1.MinValue
        ultraCurrencyEditorMax.Value = ultraCurrencyEditor1.MaxValue
        ultraCurrencyEditorMin.MaxValue = ultraCurrencyEditorMax.Value
        ultraCurrencyEditorMax.MinValue = ultraCurrencyEditorMin.Value


    End Sub
#End Region

#Region "InitializeMinMaxUltraDateTimeEditor"
    ''' <summary>
    ''' Unlike the numeric and currency pairs, no cross limits are set here; the date pair gets its
    ''' MinDate and MaxDate only from the ValueChanged handlers.
    ''' </summary>
    Private Sub InitializeMinMaxUltraDateTimeEditor()


        ultraDateTimeEditorMin.SpinButtonDisplayStyle = ultraDateTimeEditor1.SpinButtonDisplayStyle
        ultraDateTimeEditorMax.SpinButtonDisplayStyle = ultraDateTimeEditor1.SpinButtonDisplayStyle
        ultraDateTimeEditorMin.SpinButtonAlignment = ultraDateTimeEditor1.SpinButtonAlignment
        ultraDateTimeEditorMax.SpinButtonAlignment = ultraDateTimeEditor1.SpinButtonAlignment
        ultraDateTimeEditorMin.SpinWrap = False
        ultraDateTimeEditorMax.SpinWrap = False
        ultraDateTimeEditorMin.MaskInput = ultraDateTimeEditor1.MaskInput
        ultraDateTimeEditorMax.MaskInput = ultraDateTimeEditor1.MaskInput
        ultraDateTimeEditorMin.Value = ultraDateTimeEditor1.MinDate
        ultraDateTimeEditorMax.Value = ultraDateTimeEditor1.MaxDate


    End Sub
#End Region

#Region "InitializeMinMaxUltraWinMaskedEdit"
    ''' <summary>
    ''' Uses fixed ButtonDisplayStyle and alignment values, because the target masked edit's display
    ''' setting is of a different enum type and cannot be copied across.
    ''' </summary>
    Private Sub InitializeMinMaxUltraWinMaskedEdit()


        maskedEditMin.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        maskedEditMax.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        maskedEditMin.SpinButtonAlignment = Infragistics.Win.ButtonAlignment.Left
        maskedEditMax.SpinButtonAlignment = Infragistics.Win.ButtonAlignment.Left
        maskedEditMin.SpinWrap = False
        maskedEditMax.SpinWrap = False
        ' The date Min/Max editors take the masked edit's InputMask as their MaskInput so dates
        ' are entered the same way.
        maskedEditMin.MaskInput = ultraMaskedEdit1.InputMask
        maskedEditMax.MaskInput = ultraMaskedEdit1.InputMask
        maskedEditMin.Value = ultraMaskedEdit1.MinValue
        maskedEditMax.Value = ultraMaskedEdit1.MaxValue

    End Sub
#End Region

#Region "InitializeMinMaxUltraCalendarCombo"
    ''' <summary>
    ''' Calendar Min/Max editors get their mask straight from the resource, because the combo's own
    ''' mask lives on the calendar info.
    ''' </summary>
    Private Sub InitializeMinMaxUltraCalendarCombo()


        calendarComboMin.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        calendarComboMax.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        calendarComboMin.SpinButtonAlignment = Infragistics.Win.ButtonAlignment.Left
        calendarComboMax.SpinButtonAlignment = Infragistics.Win.ButtonAlignment.Left
        calendarComboMin.SpinWrap = False
        calendarComboMax.SpinWrap = False
        'Note that the UltraCalendarCombo Mask and NullText properties are set through the Calendar Info object.
        calendarComboMin.MaskInput = My.Resources.CalendarMask
        calendarComboMax.MaskInput = My.Resources.CalendarMask
        ' The starting values are the calendar info bounds set in the Load handler, 2000-06-01 and
        ' 2050-08-15.
        calendarComboMin.Value = ultraCalendarInfo1.MinDate
        calendarComboMax.Value = ultraCalendarInfo1.MaxDate


    End Sub
#End Region

#Region "InitializeLabels"
    ''' <summary>
    ''' Writes the bound labels from the targets' current bounds using the same formats as the
    ''' handlers; the calendar combo labels get no tooltip here.
    ''' </summary>
    Private Sub InitializeLabels()
        'Note that the UltraNumericEditor type is DOUBLE since the maximum range is required. 
        lblMinUltraNumericEditor.Text = CDbl(ultraNumericEditor1.MinValue).ToString("f")
        lblMaxUltraNumericEditor.Text = CDbl(ultraNumericEditor1.MaxValue).ToString("f")

        lblMinUltraCurrencyEditor.Text = ultraCurrencyEditor1.MinValue.ToString("c")
        lblMaxUltraCurrencyEditor.Text = ultraCurrencyEditor1.MaxValue.ToString("c")


        lblMinUltraDateTimeEditor.Text = ultraDateTimeEditor1.MinDate.ToShortDateString()
        toolTip1.SetToolTip(lblMinUltraDateTimeEditor, ultraDateTimeEditor1.MinDate.ToString())
        lblMaxUltraDateTimeEditor.Text = ultraDateTimeEditor1.MaxDate.ToShortDateString()
        toolTip1.SetToolTip(lblMaxUltraDateTimeEditor, ultraDateTimeEditor1.MaxDate.ToString())


        lblMinUltraMaskedEdit.Text = CDate(ultraMaskedEdit1.MinValue).ToShortDateString()
        toolTip1.SetToolTip(lblMinUltraMaskedEdit, CDate(ultraMaskedEdit1.MinValue).ToString())
        lblMaxUltraMaskedEdit.Text = CDate(ultraMaskedEdit1.MaxValue).ToShortDateString()
        toolTip1.SetToolTip(lblMaxUltraMaskedEdit, CDate(ultraMaskedEdit1.MaxValue).ToString())


        lblMinUltraCalendarCombo.Text = ultraCalendarInfo1.MinDate.ToShortDateString()
        lblMaxUltraCalendarCombo.Text = ultraCalendarInfo1.MaxDate.ToShortDateString()


        ' The summary text comes from the resource file.
        ultraLabelSummary.Text = My.Resources.Summary


    End Sub
#End Region


#Region "GetEditorNameFromControlName"
    ''' <summary>
    ''' Returns Nothing for any type other than UltraCheckEditor. For a check editor it drops the
    ''' first two characters of its name, so a name shorter than two characters makes String.Remove
    ''' throw.
    ''' </summary>
    Private Function GetEditorNameFromControlName(ByVal controlName As String, ByVal type As Type) As String
        Dim editorName As String = Nothing

        If type Is GetType(UltraCheckEditor) Then
            editorName = controlName.Remove(0, 2)
        End If

        Return editorName
    End Function
#End Region

#Region "Member Variables"
    ''' <summary>
    ''' Set once at the end of the Load handler and never cleared, so it gates the check handler and
    ''' the Min/Max setup.
    ''' </summary>
    Private spinnableControlsInitialized As Boolean = False
#End Region

End Class
