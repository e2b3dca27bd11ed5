Imports Infragistics.Documents.Excel
Partial Public Class frmMain

    ''' <summary>
    ''' Fills in the constraint value according to the criteria text. The text is parsed with the
    ''' current culture, and a parse failure throws to the caller's Try. Criteria text outside the
    ''' listed cases leaves the constraint unset.
    ''' </summary>
    Private Sub ParseOneConstraint(ByRef ocd As OneConstraintDataValidationRule)
        Select Case cboOneConstraintCriteria.Text
            Case "Date", "Time"
                ocd.SetConstraint(DateTime.Parse(txtOneConstraintConstraintValue.Text))
            Case "Decimal", "TextLength", "WholeNumber"
                ' TextLength is parsed as a Double as well, so "8" becomes 8.0.
                ocd.SetConstraint(Double.Parse(txtOneConstraintConstraintValue.Text))
        End Select
    End Sub

    ''' <summary>
    ''' Both limits are parsed the same way as the single constraint. If either limit fails to
    ''' parse, the exception reaches the caller's Catch.
    ''' </summary>
    Private Sub ParseTwoConstraint(ByRef tcd As TwoConstraintDataValidationRule)
        Select Case cboTwoConstraintCriteria.Text
            Case "Date", "Time"
                tcd.SetLowerConstraint(DateTime.Parse(txtTwoConstraintValueLower.Text))
                tcd.SetUpperConstraint(DateTime.Parse(txtTwoConstraintValueUpper.Text))
            Case "Decimal", "TextLength", "WholeNumber"
                tcd.SetLowerConstraint(Double.Parse(txtTwoConstraintValueLower.Text))
                tcd.SetUpperConstraint(Double.Parse(txtTwoConstraintValueUpper.Text))
        End Select
    End Sub

#Region "Form Events"

    Public Sub New()

        Me.InitializeComponent()

        ' The handlers below are wired nowhere else (InitializeComponent leaves them out).
        AddHandler Me.Load, AddressOf frmMain_Load
        AddHandler btnCreateAndOpen.Click, AddressOf btnCreateAndOpen_Click
        AddHandler cboRuleType.ValueChanged, AddressOf cboRuleType_ValueChanged
        AddHandler cboOneConstraintCriteria.ValueChanged, AddressOf cboOneConstraintCriteria_ValueChanged
        AddHandler cboTwoConstraintCriteria.ValueChanged, AddressOf cboTwoConstraintCriteria_ValueChanged
        For Each page As Control In New Control() {ultraTabPageControl1, ultraTabPageControl2, ultraTabPageControl3, ultraTabPageControl4, ultraTabPageControl5}
            AddHandler page.Paint, AddressOf tab_Paint
        Next

    End Sub

#End Region


#Region "Control Events"

    '----------------------------------------------------------------------------------------
    ' This method is executed when the [Create Sample / Open in Excel] button has been 
    ' pressed.  In the sample code below, the [c]DataValidationRule() have all been 
    ' initialized as well as the (O|T)ConstraintDataValidationRule().  Finally, a flat file
    ' representation will be created and opened in excel.  The scenario below is optimized 
    ' for readability and does not represent "best practices" for code style.
    '----------------------------------------------------------------------------------------
    Private Sub btnCreateAndOpen_Click(ByVal sender As Object, ByVal e As EventArgs)

        ' Initiate a new workbook and add a worksheet to it.
        Dim wb As New Workbook()
        Dim ws = wb.Worksheets.Add("Validation")

        '[c]DataValidationRule()s both 'share' these properties
        Dim dvr As DataValidationRule = Nothing
        Dim wrc As WorksheetReferenceCollection = Nothing
        Dim wc As WorksheetCell = Nothing

        ' Any exception thrown in this block, such as text that won't parse, makes the handler
        ' show the CheckField message and return before a workbook is saved.
        Try

            '----------------------------------------------------------------------------------------
            ' The switch below will determine the [c]DataValidationRule() that will be used to 
            ' procedurally create the spreadsheet.  
            '----------------------------------------------------------------------------------------
            Select Case cboRuleType.Text

                Case "AnyValueDataValidationRule"
                    ' set the active containing object so other details can be read dynamically
                    dvr = New AnyValueDataValidationRule()

                    ' tell the wrc what cell in the range
                    wrc = New WorksheetReferenceCollection(ws, txtAnyAddress.Text)

                Case "ListDataValidationRule"
                    Dim cdr As New ListDataValidationRule()
                    dvr = cdr

                    ' set appropriate controls based on active rule
                    cdr.AllowNull = True
                    cdr.ShowDropdown = chkListShowDropDown.Checked
                    ' The values text becomes one quoted string literal, so it must not contain a
                    ' double quote. For example, "a,b,c" becomes ="a,b,c".
                    cdr.SetValuesFormula("=""" & txtListValues.Text & """", txtListAddress.Text)

                    ' tell the wrc what cell in the range
                    wrc = New WorksheetReferenceCollection(ws, txtListAddress.Text)

                Case "CustomDataValidationRule"
                    Dim cdr As New CustomDataValidationRule()
                    dvr = cdr

                    ' set appropriate controls based on active rule
                    cdr.AllowNull = True
                    cdr.SetFormula(txtCustomFormula.Text, txtCustomAddress.Text)

                    ' EXCEPTION!  when the formula dictates a specific input value
                    ' place a temporary value into the cell per Excel requirement
                    wc = ws.GetCell(txtCustomAddress.Text)
                    ' This writes into the cell one column to the right of the typed address. For
                    ' example, "B2" gives row 1, column 1, so 100 goes into C2.
                    ws.Rows(wc.RowIndex).Cells(wc.ColumnIndex + 1).Value = 100

                    ' tell the wrc what cell in the range
                    wrc = New WorksheetReferenceCollection(ws, txtCustomAddress.Text)

                Case "OneConstraintDataValidationRule"
                    Dim ocd As New OneConstraintDataValidationRule()
                    dvr = ocd

                    ' set appropriate controls based on active rule
                    ocd.AllowNull = True
                    ' The combo's Text must spell a member name exactly, such as "GreaterThan".
                    ' Otherwise Enum.Parse throws and the CheckField message is shown.
                    ocd.ValidationOperator = [Enum].Parse(GetType(OneConstraintDataValidationOperator), cboOneConstraintOperator.Text)
                    ocd.ValidationCriteria = [Enum].Parse(GetType(DataValidationCriteria), cboOneConstraintCriteria.Text)
                    ParseOneConstraint(ocd)

                    ' tell the wrc what cell in the range
                    wrc = New WorksheetReferenceCollection(ws, txtOneConstraintAddress.Text)

                Case "TwoConstraintDataValidationRule"
                    Dim tcd As New TwoConstraintDataValidationRule()
                    dvr = tcd

                    ' set appropriate controls based on active rule
                    tcd.AllowNull = True
                    tcd.ValidationOperator = [Enum].Parse(GetType(TwoConstraintDataValidationOperator), cboTwoConstraintOperator.Text)
                    tcd.ValidationCriteria = [Enum].Parse(GetType(DataValidationCriteria), cboTwoConstraintCriteria.Text)
                    ParseTwoConstraint(tcd)

                    ' tell the wrc what cell in the range
                    wrc = New WorksheetReferenceCollection(ws, txtTwoConstraintAddress.Text)

                ' Text that matches no rule name leaves without any message and without a
                ' workbook.
                Case Else

                    ' NOTE: this may cause issues with readers, but since it is a sample, this is prefered
                    Exit Sub

            End Select

        Catch ex As Exception

            ' warn the user that not all fields have been populated.
            MessageBox.Show(My.Resources.CheckField, My.Resources.CheckFieldError, MessageBoxButtons.OK, MessageBoxIcon.Error)

            ' do not create a workbook, exit this method so we can try again
            Exit Sub

        End Try

        '----------------------------------------------------------------------------------------
        ' All [c]DataValidationRule() implement these reading properties, so set them here...
        '----------------------------------------------------------------------------------------
        dvr.ErrorMessageDescription = txtErrorDescription.Text
        dvr.ErrorMessageTitle = txtErrorTitle.Text
        ' The error style is read from the combo's display text, unlike the numeric DataValues 0
        ' to 2 that are set on its items.
        dvr.ErrorStyle = [Enum].Parse(GetType(DataValidationErrorStyle), cboErrorStyle.Text)
        dvr.InputMessageDescription = txtInputDescription.Text
        dvr.InputMessageTitle = txtInputTitle.Text
        dvr.ShowErrorMessageForInvalidValue = chkShowErrorMessages.Checked
        dvr.ShowInputMessage = chkShowInputMessage.Checked
        ' This line is reached only when a Case assigned both dvr and wrc. Every other path left
        ' through Exit Sub.
        ws.DataValidationRules.Add(dvr, wrc)

        '----------------------------------------------------------------------------------------
        ' Save the output and open it in the system's default application
        '----------------------------------------------------------------------------------------
        Try
            ' The relative path resolves against the process's current directory. If the save
            ' fails, for example because the file is open elsewhere, the Catch shows
            ' WorkbookErrorMessage and nothing is opened.
            wb.Save("output.xls", Nothing)
            ' The file opens with whatever application the shell associates with .xls.
            System.Diagnostics.Process.Start("output.xls")
        Catch
            MessageBox.Show(My.Resources.WorkbookErrorMessage, My.Resources.WorkbookErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

#End Region

#Region "Misc Events"

    '----------------------------------------------------------------------------------------
    ' This ensures the proper tab is selected and its details are shown
    '----------------------------------------------------------------------------------------
    Private Sub cboRuleType_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The tab keys in InitializeComponent are the same five rule names, so the combo text must
        ' equal a tab key.
        tabRules.SelectedTab = tabRules.Tabs(cboRuleType.Text)
    End Sub

    '----------------------------------------------------------------------------------------
    ' This automates the user's flow of the [c]ConstraintDataValidationRules so they can't
    ' forget to add the constraint
    '----------------------------------------------------------------------------------------
    Private Sub cboOneConstraintCriteria_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)

        Select Case cboOneConstraintCriteria.Text
            Case "Date"
                ' The date is written with the current culture's short format, which is the same
                ' culture DateTime.Parse reads it back with.
                txtOneConstraintConstraintValue.Text = DateTime.Now.ToShortDateString()
            Case "Decimal"
                txtOneConstraintConstraintValue.Text = "3.25"
            Case "TextLength"
                txtOneConstraintConstraintValue.Text = "8"
            Case "Time"
                ' Today's date is combined with a clock time so that DateTime.Parse yields a full
                ' value, such as today at 16:30.
                txtOneConstraintConstraintValue.Text = DateTime.Today.ToShortDateString() & " 4:30 PM"
            Case "WholeNumber"
                txtOneConstraintConstraintValue.Text = "100"
        End Select

    End Sub

    '----------------------------------------------------------------------------------------
    ' This automates the user's flow of the [c]ConstraintDataValidationRules so they can't
    ' forget to add the constraint(s)
    '----------------------------------------------------------------------------------------
    Private Sub cboTwoConstraintCriteria_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)

        Select Case cboTwoConstraintCriteria.Text
            Case "Date"
                txtTwoConstraintValueLower.Text = DateTime.Now.ToShortDateString()
                txtTwoConstraintValueUpper.Text = DateTime.Now.AddDays(2).ToShortDateString()
            Case "Decimal"
                txtTwoConstraintValueLower.Text = "3.25"
                txtTwoConstraintValueUpper.Text = "5.56"
            Case "TextLength"
                txtTwoConstraintValueLower.Text = "3"
                txtTwoConstraintValueUpper.Text = "12"
            Case "Time"
                txtTwoConstraintValueLower.Text = DateTime.Today.ToShortDateString() & " 8:00 AM"
                txtTwoConstraintValueUpper.Text = DateTime.Today.ToShortDateString() & " 4:00 PM"
            Case "WholeNumber"
                txtTwoConstraintValueLower.Text = "100"
                txtTwoConstraintValueUpper.Text = "1000"
        End Select

    End Sub

    '----------------------------------------------------------------------------------------
    ' This draws a gray line to emphasize the separated, stacked layout
    '----------------------------------------------------------------------------------------
    Private Sub tab_Paint(ByVal sender As Object, ByVal e As PaintEventArgs)
        e.Graphics.DrawLine(Pens.DarkGray, New Point(4, 80), New Point(602, 80))
    End Sub

    Private Sub frmMain_Load(sender As Object, e As EventArgs)
        ' These indices follow the item order in InitializeComponent. Index 4 in both criteria
        ' lists is WholeNumber, index 1 of the one-constraint operators is GreaterThan, and index
        ' 0 of the two-constraint operators is Between.
        cboRuleType.SelectedIndex = 0
        cboErrorStyle.SelectedIndex = 0
        cboOneConstraintOperator.SelectedIndex = 1
        cboOneConstraintCriteria.SelectedIndex = 4
        cboTwoConstraintCriteria.SelectedIndex = 4
        cboTwoConstraintOperator.SelectedIndex = 0
    End Sub

#End Region

End Class
