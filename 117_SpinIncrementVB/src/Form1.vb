' Demonstrates spin-button increments on four editors (numeric, currency, date-time and masked
' edit) by setting each editor's spin buttons, wrap, mask and range when the form loads. After the
' editors are set up, InitializeLabels shows their bounds and InitializeCombos fills one increment
' combo per editor. Each combo's ValueChanged handler copies the selected item's data value into
' the matching editor's SpinIncrement. The four checkboxes share one handler that toggles
' SpinWrap, finding the target editor by removing the first two characters of the checkbox's name.
Imports Infragistics.Shared
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinMaskedEdit

Partial Public Class Form1

#Region "Private methods"

    ''' <summary>
    ''' Fill combo to set increment property
    ''' </summary>
    Private Sub InitializeCombos()
        ' Populate numeric combo
        Me.cboIncrementUltraNumericEditor.Items.Add(0.01, ".01")
        ' The first argument is the item's data value, which the ValueChanged handler reads back
        ' as a Double; the second is the text shown in the list.
        Me.cboIncrementUltraNumericEditor.Items.Add(0.05, ".05")
        Me.cboIncrementUltraNumericEditor.Items.Add(0.1, "0.1")
        Me.cboIncrementUltraNumericEditor.Items.Add(0.5, "0.5")
        Me.cboIncrementUltraNumericEditor.Items.Add(1.0, "1.0")
        Me.cboIncrementUltraNumericEditor.Items.Add(2.0, "2.0")
        ' Sets 1.0 as the starting selection; with the numeric range set on load, five up-clicks
        ' from 0.0 reach 5.0.
        Me.cboIncrementUltraNumericEditor.Value = 1.0

        ' Populate currency combo
        Me.cboIncrementUltraCurrencyEditor.Items.Add(0.01, ".01")
        Me.cboIncrementUltraCurrencyEditor.Items.Add(0.05, ".05")
        Me.cboIncrementUltraCurrencyEditor.Items.Add(0.1, "0.1")
        Me.cboIncrementUltraCurrencyEditor.Items.Add(0.5, "0.5")
        Me.cboIncrementUltraCurrencyEditor.Items.Add(1.0, "1.0")
        Me.cboIncrementUltraCurrencyEditor.Items.Add(2.0, "2.0")
        ' These items also hold Double values; the currency handler converts the selected one to
        ' Decimal before using it.
        Me.cboIncrementUltraCurrencyEditor.Value = 1.0

        ' Populate date time editors combo
        Me.cboIncrementUltraDateTimeEditor.Items.Add(New DateTimeIncrement(0, 0, 0, 0, 0, 1, 0), My.Resources.Second)
        ' Going by the resource label each item is paired with, the constructor's arguments run
        ' from years down to seconds, with a final field that every item leaves at zero; this item
        ' sets only the sixth argument.
        Me.cboIncrementUltraDateTimeEditor.Items.Add(New DateTimeIncrement(0, 0, 0, 0, 1, 0, 0), My.Resources.Minute)
        Me.cboIncrementUltraDateTimeEditor.Items.Add(New DateTimeIncrement(0, 0, 0, 1, 0, 0, 0), My.Resources.Hour)
        Me.cboIncrementUltraDateTimeEditor.Items.Add(New DateTimeIncrement(0, 0, 1, 0, 0, 0, 0), My.Resources.Day)
        ' A week is written as seven days in the day field.
        Me.cboIncrementUltraDateTimeEditor.Items.Add(New DateTimeIncrement(0, 0, 7, 0, 0, 0, 0), My.Resources.Week)
        Me.cboIncrementUltraDateTimeEditor.Items.Add(New DateTimeIncrement(0, 1, 0, 0, 0, 0, 0), My.Resources.Month)
        Me.cboIncrementUltraDateTimeEditor.Items.Add(New DateTimeIncrement(1, 0, 0, 0, 0, 0, 0), My.Resources.Year)
        ' Starts with a one-day step.
        Me.cboIncrementUltraDateTimeEditor.Value = New DateTimeIncrement(0, 0, 1, 0, 0, 0, 0)

        ' Populate masked edit combo
        Me.cboIncrementUltraMaskedEdit.Items.Add(New DateTimeIncrement(0, 0, 0, 0, 0, 1, 0), My.Resources.Second)
        Me.cboIncrementUltraMaskedEdit.Items.Add(New DateTimeIncrement(0, 0, 0, 0, 1, 0, 0), My.Resources.Minute)
        Me.cboIncrementUltraMaskedEdit.Items.Add(New DateTimeIncrement(0, 0, 0, 1, 0, 0, 0), My.Resources.Hour)
        Me.cboIncrementUltraMaskedEdit.Items.Add(New DateTimeIncrement(0, 0, 1, 0, 0, 0, 0), My.Resources.Day)
        Me.cboIncrementUltraMaskedEdit.Items.Add(New DateTimeIncrement(0, 0, 7, 0, 0, 0, 0), My.Resources.Week)
        Me.cboIncrementUltraMaskedEdit.Items.Add(New DateTimeIncrement(0, 1, 0, 0, 0, 0, 0), My.Resources.Month)
        Me.cboIncrementUltraMaskedEdit.Items.Add(New DateTimeIncrement(1, 0, 0, 0, 0, 0, 0), My.Resources.Year)
        ' This list matches the date-time combo item for item, so both date editors offer the same
        ' steps.
        Me.cboIncrementUltraMaskedEdit.Value = New DateTimeIncrement(0, 0, 1, 0, 0, 0, 0)
    End Sub

    ''' <summary>
    ''' Show min/max value of editors in labels.
    ''' </summary>
    Private Sub InitializeLabels()
        ' MinValue is held as an Object, so it is cast to Double before formatting with the
        ' fixed-point "f" format; for example, -5.0 shows as -5.00 where the culture uses two
        ' decimal digits.
        Me.lblMinUltraNumericEditor.Text = CType(ultraNumericEditor1.MinValue, Double).ToString("f")
        Me.lblMaxUltraNumericEditor.Text = CType(ultraNumericEditor1.MaxValue, Double).ToString("f")

        ' The "c" format uses the current culture's currency symbol and layout.
        Me.lblMinUltraCurrencyEditor.Text = ultraCurrencyEditor1.MinValue.ToString("c")
        Me.lblMaxUltraCurrencyEditor.Text = ultraCurrencyEditor1.MaxValue.ToString("c")

        ' Only the date part is shown, in the culture's short date pattern, even though the
        ' editor's mask also includes time.
        Me.lblMinUltraDateTimeEditor.Text = ultraDateTimeEditor1.MinDate.ToShortDateString
        Me.lblMaxUltraDateTimeEditor.Text = ultraDateTimeEditor1.MaxDate.ToShortDateString

        ' The masked editor keeps its bounds as Objects; they are DateTime values because the load
        ' handler assigns Date values to them.
        Me.lblMinUltraMaskedEdit.Text = CType(ultraMaskedEdit1.MinValue, DateTime).ToShortDateString
        Me.lblMaxUltraMaskedEdit.Text = CType(ultraMaskedEdit1.MaxValue, DateTime).ToShortDateString
    End Sub

    ''' <summary>
    ''' Determines the editor name.
    ''' </summary>
    ''' <param name="controlName">Name of control</param>
    ''' <param name="type">Type of control</param>
    ''' <returns>Editor name based on control name</returns>
    Private Function GetEditorNameFromControlName(ByVal controlName As String, ByVal type As Type) As String
        Dim editorName As String = Nothing
        If type Is GetType(UltraCheckEditor) Then
            ' Strips the two-character prefix, so "ckUltraNumericEditor" becomes
            ' "UltraNumericEditor", which is the form the checkbox handler's Select Case expects.
            editorName = controlName.Remove(0, 2)
        End If
        ' For any type other than UltraCheckEditor the result is Nothing, which matches none of
        ' the checkbox handler's cases.
        Return editorName
    End Function

#End Region 'Private methods

    ''' <summary>
    ''' Load form Style Library, Set initial data for each editors
    ''' </summary>
    ''' <param name="sender">Object source</param>
    ''' <param name="e">Events arguments</param>
    Private Sub frmSpinIncrement_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The style library is loaded only at run time, not inside the designer.
        If (Not Me.DesignMode) Then
            Dim ght As New GetStyleLibrary
            AppStyling.StyleManager.Load(ght.GetIsl)
        End If
        'UltraNumericEditor
        ultraNumericEditor1.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        ultraNumericEditor1.SpinButtonAlignment = Infragistics.Win.ButtonAlignment.Right
        ' With wrapping on, spinning past one bound continues from the other; the checkboxes can
        ' switch this off for each editor.
        ultraNumericEditor1.SpinWrap = True
        ultraNumericEditor1.NumericType = NumericType.Double
        ' The bounds are set before Value so that the starting 0.0 lies inside the range.
        ultraNumericEditor1.MinValue = -5.0
        ultraNumericEditor1.MaxValue = 5.0
        ultraNumericEditor1.Value = 0.0
        ' An optional minus sign, two integer digits and two decimals are enough for any value
        ' from -5.00 to 5.00.
        ultraNumericEditor1.MaskInput = "-nn.nn"

        'UltraCurrencyEditor
        ultraCurrencyEditor1.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        ultraCurrencyEditor1.SpinButtonAlignment = Infragistics.Win.ButtonAlignment.Right
        ultraCurrencyEditor1.SpinWrap = True
        ultraCurrencyEditor1.MaskInput = My.Resources.CurrencyMask
        ultraCurrencyEditor1.FormatString = "c"
        ' The display includes both the mask's literals and its prompt characters.
        ultraCurrencyEditor1.MaskDisplayMode = UltraWinMaskedEdit.MaskMode.IncludeBoth
        ' The Integer bounds widen to the editor's numeric type.
        ultraCurrencyEditor1.MinValue = -5
        ultraCurrencyEditor1.MaxValue = 5
        ultraCurrencyEditor1.Value = 0

        'UltraDateTimeEditor
        ultraDateTimeEditor1.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        ultraDateTimeEditor1.SpinButtonAlignment = Infragistics.Win.ButtonAlignment.Right
        ultraDateTimeEditor1.SpinWrap = True
        ' The {LOC} prefix makes the mask follow the current culture's date and time conventions.
        ultraDateTimeEditor1.MaskInput = "{LOC}mm/dd/yyyy hh:mm:ss tt"
        ultraDateTimeEditor1.MinDate = New Date(1990, 6, 1)
        ultraDateTimeEditor1.MaxDate = New Date(2010, 8, 15)
        ' Starts on today's date at midnight; if today falls after MaxDate, it starts at MaxDate
        ' so the value stays in range.
        ultraDateTimeEditor1.Value = If(Date.Now.Date > ultraDateTimeEditor1.MaxDate, ultraDateTimeEditor1.MaxDate, Date.Now.Date)

        'UltraMaskedEdit
        ultraMaskedEdit1.SpinButtonDisplayStyle = Infragistics.Win.SpinButtonDisplayStyle.OnRight
        ' This editor takes a single SpinButtonDisplayStyle value for both visibility and
        ' position, unlike the other editors, which set display and alignment separately.
        ultraMaskedEdit1.SpinWrap = True
        ' Editing as DateTime is why the bounds and value below are Dates and why InitializeLabels
        ' casts them to DateTime.
        ultraMaskedEdit1.EditAs = UltraWinMaskedEdit.EditAsType.DateTime
        ultraMaskedEdit1.InputMask = "{LOC}mm/dd/yyyy hh:mm:ss tt"
        ultraMaskedEdit1.MinValue = New Date(1990, 6, 1)
        ultraMaskedEdit1.MaxValue = New Date(2010, 8, 15)
        ' Same clamp as the date-time editor, but with casts, because MaxValue is an Object.
        ultraMaskedEdit1.Value = If(Date.Now.Date > CType(ultraMaskedEdit1.MaxValue, Date), CType(ultraMaskedEdit1.MaxValue, Date), Date.Now.Date)

        'labels
        InitializeLabels()

        'combos
        InitializeCombos()
    End Sub

    ''' <summary>
    ''' Sets property SpinWrap for the spin button.
    ''' If checkbox is checked SpinWrap is set to true.
    ''' </summary>
    ''' <param name="sender">Object source</param>
    ''' <param name="e">Events arguments</param>
    Private Sub CheckEditor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckUltraCurrencyEditor.CheckedChanged, ckUltraDateTimeEditor.CheckedChanged, ckUltraMaskedEdit.CheckedChanged, ckUltraNumericEditor.CheckedChanged
        ' Any sender that is not an UltraCheckEditor is ignored.
        Dim ckEditor As UltraCheckEditor = TryCast(sender, UltraCheckEditor)
        If Not ckEditor Is Nothing Then
            Dim isCkEditorChecked As Boolean = ckEditor.Checked
            ' A checkbox without a name cannot be mapped to an editor, so the event does nothing.
            If (ckEditor.Name = Nothing) Or (ckEditor.Name.Length = 0) Then
                Return
            End If
            'Find editor name
            Dim editorName As String = GetEditorNameFromControlName(ckEditor.Name, GetType(UltraCheckEditor))
            ' A name matching none of the cases leaves every editor unchanged.
            Select Case editorName
                Case "UltraNumericEditor"
                    ultraNumericEditor1.SpinWrap = isCkEditorChecked
                    Return
                Case "UltraCurrencyEditor"
                    ultraCurrencyEditor1.SpinWrap = isCkEditorChecked
                    Return
                Case "UltraDateTimeEditor"
                    ultraDateTimeEditor1.SpinWrap = isCkEditorChecked
                    Return
                Case "UltraMaskedEdit"
                    ultraMaskedEdit1.SpinWrap = isCkEditorChecked
                    Return
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Set spin increment property for UltraNumericEditor.
    ''' </summary>
    ''' <param name="sender">Object Source</param>
    ''' <param name="e">Events Arguments</param>
    Private Sub cboIncrementUltraNumericEditor_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboIncrementUltraNumericEditor.ValueChanged
        ' The combo's Value is the data value of the chosen item, the Double added in
        ' InitializeCombos.
        Dim spinIncrementDbValue As Double = CType(CType(sender, UltraComboEditor).Value, Double)
        ultraNumericEditor1.SpinIncrement = spinIncrementDbValue
    End Sub

    ''' <summary>
    ''' Set spin increment property for UltraCurrencyEditor.
    ''' </summary>
    ''' <param name="sender">Object Source</param>
    ''' <param name="e">Events Arguments</param>
    Private Sub cboIncrementUltraCurrencyEditor_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboIncrementUltraCurrencyEditor.ValueChanged
        ' The stored Double, for example 0.05, is converted to Decimal to match the currency
        ' editor's value type.
        Dim spinIncrementDecValue As Decimal = CType(CType(sender, UltraComboEditor).Value, Decimal)
        ultraCurrencyEditor1.SpinIncrement = spinIncrementDecValue
    End Sub

    ''' <summary>
    ''' Set spin increment property for UltraDateTimeEditor.
    ''' </summary>
    ''' <param name="sender">Object Source</param>
    ''' <param name="e">Events Arguments</param>
    Private Sub cboIncrementUltraDateTimeEditor_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboIncrementUltraDateTimeEditor.ValueChanged
        ' Each item's data value was created as a DateTimeIncrement, so the cast matches the
        ' stored object.
        Dim spinIncrementDte As DateTimeIncrement = CType(CType(sender, UltraComboEditor).Value, DateTimeIncrement)
        ultraDateTimeEditor1.SpinIncrement = spinIncrementDte
    End Sub

    ''' <summary>
    ''' Set spin increment property for UltraMaskedEdit.
    ''' </summary>
    ''' <param name="sender">Object Source</param>
    ''' <param name="e">Events Arguments</param>
    Private Sub cboIncrementUltraMaskedEdit_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboIncrementUltraMaskedEdit.ValueChanged
        ' This editor takes the same DateTimeIncrement type as the date-time editor, so a selected
        ' step such as one month is applied the same way.
        Dim spinIncrementMaskedEdit As DateTimeIncrement = CType(CType(sender, UltraComboEditor).Value, DateTimeIncrement)
        ultraMaskedEdit1.SpinIncrement = spinIncrementMaskedEdit
    End Sub


End Class
