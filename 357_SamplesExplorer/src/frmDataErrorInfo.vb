' Demonstrates how an UltraGrid shows errors stored on DataTable rows and cells. Load builds a
' Name/Grade table and hooks its ColumnChanging and RowChanging events, so each proposed cell
' value and each changing row is checked by ValidateDataRowCell, which writes column errors and a
' combined row error. InitializeLayout sets the error appearances, fills the mode combo and adds
' an average footer. The combo and three buttons change the display mode and open a fresh
' appearance picker on the grid's error appearances. A close by the user only hides the form, so
' ShowMe can show it again.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Namespace SamplesExplorer
Public Class frmDataErrorInfo

    Implements ISamplesBase

#Region "Members"

    ''' <summary>
    ''' Holds the most recently opened picker; CreateAppearancePicker closes and replaces it on
    ''' every button click, so only one exists at a time.
    ''' </summary>
    Private appearancePickerForm As frmAppearancePicker = Nothing

#End Region

#Region "Methods"

    ''' <summary>
    ''' Shows the sample.
    ''' </summary>
    ''' <param name="owner">The owner.</param>
    Public Sub ShowMe(ByVal owner As System.Windows.Forms.Form) Implements ISamplesBase.ShowMe

        ' With no owner the current Owner is kept, and CenterToParent has no owner form to center
        ' on.
        If owner IsNot Nothing Then
            Me.Owner = owner
        End If

        Me.Show()
        ' Setting CancelButton makes the Escape key click the title button.
        Me.CancelButton = btnTitle
        Me.CenterToParent()
        Me.MaximizeBox = True

    End Sub

    ''' <summary>
    ''' Hides the sample.
    ''' </summary>
    Public Sub HideMe() Implements ISamplesBase.HideMe

        Me.Hide()

    End Sub

#End Region

#Region "Properties"

    Public ReadOnly Property Description() As String
        Get
            Return My.Resources.frmDataErrorInfo_Description
        End Get
    End Property

    Public ReadOnly Property PreviewPicture() As Image
        Get
            ' Loads a new Image from disk on each call; Image.FromFile throws if the file is
            ' missing.
            Return Image.FromFile(clsSamplesPath.GraphicsPath & "\Previews\DataErrorInfo.PNG")
        End Get
    End Property

    Public ReadOnly Property SampleName() As String
        Get
            ' The sample's name is whatever text the title button shows.
            Return btnTitle.Text
        End Get
    End Property

    Public ReadOnly Property SampleType() As Constants_SampleType
        Get
            Return Constants_SampleType.SampleType_Feature
        End Get
    End Property

#End Region

#Region "Private Methods"

    Private Sub FrmDataErrorInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Me.UltraGrid1.Text = ""

        Dim table As New DataTable("Grades")
        table.Columns.Add("Name", GetType(String))
        table.Columns.Add("Grade", GetType(Int32))

        ' Handlers are attached before the rows are added, so the sample rows are validated too;
        ' Rows.Add raises RowChanging, and row D with grade -1 starts flagged.
        AddHandler table.ColumnChanging, AddressOf Me.OnTableCellValueChanging
        AddHandler table.RowChanging, AddressOf Me.OnTableRowChanging

        table.Rows.Add(New Object() {"A", 62})
        table.Rows.Add(New Object() {"B", 88})
        table.Rows.Add(New Object() {"C", 94})
        table.Rows.Add(New Object() {"D", -1})
        table.Rows.Add(New Object() {"E", 66})
        table.Rows.Add(New Object() {"F", 46})

        ' An empty data member binds the grid to the table itself.
        Me.UltraGrid1.SetDataBinding(table, "")

    End Sub

    Private Sub FrmDataErrorInfo_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Closes not started by the user, such as application shutdown, go ahead; a user close is
        ' cancelled and the form is hidden instead.
        If TypeOf e Is FormClosingEventArgs AndAlso CType(e, FormClosingEventArgs).CloseReason <> CloseReason.UserClosing Then Return
        e.Cancel = True
        Me.Visible = False
    End Sub

    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout

        ' RowsAndCells shows both the per-cell errors and the row error.
        e.Layout.Override.SupportDataErrorInfo = UltraWinGrid.SupportDataErrorInfo.RowsAndCells

        e.Layout.Override.DataErrorCellAppearance.ForeColor = Color.Red
        e.Layout.Override.DataErrorRowAppearance.BackColor = Color.LightYellow
        e.Layout.Override.DataErrorRowSelectorAppearance.BackColor = Color.Green
        e.Layout.Override.RowSelectorWidth = 32

        Me.LoadEnumCombo(Me.ultraComboEditorDataErrorSupport, GetType(Infragistics.Win.UltraWinGrid.SupportDataErrorInfo))
        ' Setting Value raises ValueChanged, whose handler writes the same mode back to the grid,
        ' keeping combo and grid in step.
        Me.ultraComboEditorDataErrorSupport.Value = e.Layout.Override.SupportDataErrorInfo

        e.Layout.Override.AllowAddNew = AllowAddNew.FixedAddRowOnTop

        ' The average counts invalid grades as well, because validation only flags them:
        ' (62+88+94-1+66+46)/6 = 59.1666…, shown through the {0:.##} format as 59.17.
        Dim averageSummary As SummarySettings = e.Layout.Bands(0).Summaries.Add("GradeAverage", UltraWinGrid.SummaryType.Average, e.Layout.Bands(0).Columns("Grade"))
        averageSummary.SummaryPosition = UltraWinGrid.SummaryPosition.UseSummaryPositionColumn
        averageSummary.SummaryPositionColumn = averageSummary.SourceColumn
        averageSummary.DisplayFormat = My.Resources.frmDataErrorInfo_Average & " {0:.##}"
        averageSummary.Band.Override.SummaryFooterCaptionVisible = DefaultableBoolean.False
        averageSummary.Band.Override.BorderStyleSummaryFooter = UIElementBorderStyle.None

        ' Indexes 0 and 1 are Name and Grade, in the order the columns were added.
        e.Layout.Bands(0).Columns(0).Width = 120
        e.Layout.Bands(0).Columns(1).Width = 120

        e.Layout.ScrollStyle = ScrollStyle.Immediate
        e.Layout.ScrollBounds = ScrollBounds.ScrollToFill
        e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti

    End Sub

    ''' <summary>
    ''' Checks one value for one column, clearing that column's old error first so a corrected value
    ''' drops its message, then rebuilds the row error from both columns' current errors.
    ''' </summary>
    Private Sub ValidateDataRowCell(ByVal row As DataRow, ByVal column As DataColumn, ByVal [value] As Object)

        Select Case column.ColumnName

            Case "Name"
                row.SetColumnError(column, "")

                ' Name must not be empty and only contain letters.
                Dim name As String = [value].ToString()
                If name.Length = 0 Then
                    row.SetColumnError(column, My.Resources.frmDataErrorInfo_NameEmpty)
                Else
                    Dim i As Int32
                    ' Stops at the first non-letter, so "Ann2" fails at index 3 with a single
                    ' message.
                    For i = 0 To name.Length - 1
                        If Not Char.IsLetter(name, i) Then
                            row.SetColumnError(column, My.Resources.frmDataErrorInfo_NameNotLetters)
                            Exit For
                        End If
                    Next i
                End If

            Case "Grade"
                row.SetColumnError(column, "")

                ' Grade must be between 0 and 100.
                Dim grade As Int32
                If [value] Is System.DBNull.Value Then
                    row.SetColumnError(column, My.Resources.frmDataErrorInfo_GradeEmpty)
                Else
                    ' The bounds are inclusive: 0 and 100 pass, -1 gets the below-0 error and 101
                    ' the above-100 error.
                    grade = DirectCast([value], Int32)
                    If grade < 0 Then
                        row.SetColumnError(column, My.Resources.frmDataErrorInfo_GradeBelow0)
                    ElseIf grade > 100 Then
                        row.SetColumnError(column, My.Resources.frmDataErrorInfo_GradeAbove100)
                    End If
                End If

        End Select

        ' Set the row error.
        Dim nameError As Boolean, gradeError As Boolean
        ' GetColumnError returns an empty string when a column has no error, so a length of zero
        ' means valid.
        nameError = (row.GetColumnError("Name").Length > 0)
        gradeError = (row.GetColumnError("Grade").Length > 0)

        If nameError And gradeError Then
            row.RowError = My.Resources.frmDataErrorInfo_InvalidNameGrade
        ElseIf nameError Then
            row.RowError = My.Resources.frmDataErrorInfo_InvalidName
        ElseIf gradeError Then
            row.RowError = My.Resources.frmDataErrorInfo_InvalidGrade
        Else
            row.RowError = ""
        End If

    End Sub


    Private Sub OnTableCellValueChanging(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
        ' ProposedValue is checked because the cell does not hold the new value yet while
        ' ColumnChanging runs.
        Me.ValidateDataRowCell(e.Row, e.Column, e.ProposedValue)
    End Sub
    Private Sub OnTableRowChanging(ByVal sender As Object, ByVal e As DataRowChangeEventArgs)
        ' Re-checks both columns with the row's current values, which also catches rows whose
        ' cells were never edited one by one, such as new rows from the add-row.
        Me.ValidateDataRowCell(e.Row, e.Row.Table.Columns("Name"), e.Row("Name"))
        Me.ValidateDataRowCell(e.Row, e.Row.Table.Columns("Grade"), e.Row("Grade"))
    End Sub

    Private Sub LoadEnumCombo(ByVal ultraCombo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal enumType As Type)
        ' Cleared first so a repeated layout initialization does not duplicate the items.
        ultraCombo.Items.Clear()

        Dim enumVal As [Enum]
        ' Items are boxed enum values, which lets the ValueChanged handler cast Value straight
        ' back to the enum.
        For Each enumVal In [Enum].GetValues(enumType)
            ultraCombo.Items.Add(enumVal)
        Next enumVal
    End Sub

    Private Sub CreateAppearancePicker()

        ' The previous picker is closed and disposed before a new one is created.
        If Not Me.appearancePickerForm Is Nothing Then
            Me.appearancePickerForm.Close()
            Me.appearancePickerForm.Dispose()
        End If

        Me.appearancePickerForm = New frmAppearancePicker()

    End Sub

#End Region

#Region "Events"

    Private Sub UltraComboEditorDataErrorSupport_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ultraComboEditorDataErrorSupport.ValueChanged

        Me.UltraGrid1.DisplayLayout.Override.SupportDataErrorInfo = DirectCast(Me.ultraComboEditorDataErrorSupport.Value, SupportDataErrorInfo)

    End Sub

    Private Sub UltraButtonDataErrorCellAppearance_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ultraButtonDataErrorCellAppearance.Click

        CreateAppearancePicker()
        ' Hands the picker the grid's own error-cell appearance object together with a caption.
        appearancePickerForm.ShowMe(Me.UltraGrid1.DisplayLayout.Override.DataErrorCellAppearance, My.Resources.frmDataErrorInfo_CellAppearance)

    End Sub

    Private Sub UltraButtonDataErrorRowAppearance_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ultraButtonDataErrorRowAppearance.Click

        CreateAppearancePicker()
        ' Same as the cell button, but for the appearance of a row that has an error.
        appearancePickerForm.ShowMe(Me.UltraGrid1.DisplayLayout.Override.DataErrorRowAppearance, My.Resources.frmDataErrorInfo_RowAppearance)

    End Sub

    Private Sub UltraButtonDataErrorRowSelectorAppearance_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ultraButtonDataErrorRowSelectorAppearance.Click

        CreateAppearancePicker()
        ' Same again, for the row selector of a row that has an error.
        appearancePickerForm.ShowMe(Me.UltraGrid1.DisplayLayout.Override.DataErrorRowSelectorAppearance, My.Resources.frmDataErrorInfo_RowSelectorAppearance)

    End Sub

#End Region


End Class
End Namespace
