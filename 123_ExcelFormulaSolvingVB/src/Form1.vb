Imports Infragistics.Win.AppStyling
Imports Infragistics.Documents.Excel
Imports Infragistics.Win.UltraWinGrid
Public Class Form1

	#Region "GetTable"

	Private Shared Function GetTable() As DataTable
		Dim dt As New DataTable()
		dt.Columns.Add("A", GetType(String))
		dt.Columns.Add("B", GetType(String))
		dt.Columns.Add("C", GetType(String))
		dt.Columns.Add("D", GetType(String))
		dt.Columns.Add("E", GetType(String))
		dt.Columns.Add("F", GetType(String))
		dt.Columns.Add("G", GetType(String))
		dt.Columns.Add("H", GetType(String))
		dt.Columns.Add("I", GetType(String))
		dt.Columns.Add("J", GetType(String))

		' There are 20 rows. Each row holds i to i+9, so neighbouring rows overlap by five values.
		' For example, row 1 holds 5 to 14. Values are stored as strings.
		For i As Integer = 0 To 99 Step 5
			Dim row As DataRow = dt.NewRow()
			row("A") = i
			row("B") = i + 1
			row("C") = i + 2
			row("D") = i + 3
			row("E") = i + 4
			row("F") = i + 5
			row("G") = i + 6
			row("H") = i + 7
			row("I") = i + 8
			row("J") = i + 9
			dt.Rows.Add(row)
		Next
		Return dt
	End Function

	#End Region ' GetTable

	#Region "Form Initialization"

	Private _a1Formulas As List(Of String)
	Private _r1c1Formulas As List(Of String)

	''' <summary>
	''' Built once on first use, and the same list is reused on each switch back to this mode.
	''' </summary>
	Private ReadOnly Property A1Formulas() As List(Of String)
		Get
			If _a1Formulas Is Nothing Then
				_a1Formulas = New List(Of String)()
				_a1Formulas.Add("=SUM(A1,B2,C3,D4)")
				_a1Formulas.Add("=AVERAGE(A1,A2,A3,A4,A5)")
				_a1Formulas.Add("=MEDIAN(A3,B3,C3,D3,E3)")
			End If
			Return _a1Formulas
		End Get
	End Property

	Private ReadOnly Property R1C1Formulas() As List(Of String)
		Get
			If _r1c1Formulas Is Nothing Then
				_r1c1Formulas = New List(Of String)()
				_r1c1Formulas.Add("=SUM(R[-1]C[0], R[1]C[1])")
				_r1c1Formulas.Add("=AVERAGE(R1C1, R2C1, R3C1, R4C1)")
				_r1c1Formulas.Add("=MEDIAN(R[-1]C[0], R1C[0], R[1]C[1], R2C2)")
			End If
			Return _r1c1Formulas
		End Get
	End Property

	#End Region ' Form Initialization

	Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
		#Region "Load Style Library"

		Dim libraryLoader As New GetStyleLibrary()

		StyleManager.Load(libraryLoader.GetIsl())

		#End Region ' Load Style Library

		#Region "Form Initialization"

		#Region "ugData and chkIterativeCalculation"

		' Skips binding sample data inside the designer.
		If Not Me.DesignMode Then
			Me.ugData.DataSource = GetTable()
		End If

		#End Region ' ugData and chkIterativeCalculation

		#Region "cmbCellReferenceMode"

		For Each referenceMode As CellReferenceMode In System.Enum.GetValues(GetType(CellReferenceMode))
			Me.cmbCellReferenceMode.Items.Add(referenceMode, referenceMode.ToString())
		Next referenceMode

		' Setting the index raises ValueChanged, which loads the matching formula list. Index 1
		' depends on the enum's declaration order.
		Me.cmbCellReferenceMode.SelectedIndex = 1

		#End Region ' cmbCellReferenceMode

		#Region "cmbWorkbookFormat"

		Dim formats As Array = System.Enum.GetValues(GetType(WorkbookFormat))
		For Each format As WorkbookFormat In formats
			Me.cmbWorkbookFormat.Items.Add(format, format.ToString())
		Next format

		Me.cmbWorkbookFormat.SelectedIndex = 0

		#End Region ' cmbWorkbookFormat

		#End Region ' Form Initialization
	End Sub

	#Region "cmbCellReferenceMode_ValueChanged"

	Private Sub cmbCellReferenceMode_ValueChanged(sender As Object, e As EventArgs) Handles cmbCellReferenceMode.ValueChanged
		' Clearing the value first disables Apply, so a formula written in the previous reference
		' style cannot be applied.
		Me.cmbFormula.Value = Nothing
		Dim referenceMode As CellReferenceMode = DirectCast(Me.cmbCellReferenceMode.SelectedItem.DataValue, CellReferenceMode)

		Select Case referenceMode
			Case CellReferenceMode.R1C1
				Me.cmbFormula.DataSource = Me.R1C1Formulas

				Exit Select

			Case CellReferenceMode.A1
				Me.cmbFormula.DataSource = Me.A1Formulas

				Exit Select
		End Select
	End Sub

	#End Region ' cmbCellReferenceMode_ValueChanged

	#Region "btnApplyFormula_Click"

	Private Sub btnApplyFormula_Click(sender As Object, e As EventArgs) Handles btnApplyFormula.Click
		' Get the reference mode chosen by the user by extracting the DataValue on the
		' selected item of the cmbCellReferenceMode combobox.
		Dim referenceMode As CellReferenceMode = DirectCast(Me.cmbCellReferenceMode.SelectedItem.DataValue, CellReferenceMode)

		' Get the format chosen by the user by extracting the DataValue on the
		' selected item of the cmbWorkbookFormat combobox.
		Dim format As WorkbookFormat = DirectCast(Me.cmbWorkbookFormat.SelectedItem.DataValue, WorkbookFormat)

		' The UltraCombo's text is the string value of the formula.
		Dim reference As Formula = Nothing
		Dim parseException As FormulaParseException = Nothing

		' Check for an error while parsing the string into a formula in the
		' reference mode and format chosen by the user.
		Formula.TryParse(cmbFormula.Text, referenceMode, format, reference, parseException)

		' If we have an error message, show it in the lblResult label.
		If parseException IsNot Nothing Then
			Me.lblResult.Text = My.Resources.ErrorString

			' We also set an error on the cmbFormula as a good GUI practice.
			Me.errorProvider1.SetError(Me.cmbFormula, parseException.Message)

			' On failure nothing is exported, and txtResult keeps its previous value.
			Return
		End If

		' Clear any errors
		Me.errorProvider1.SetError(Me.cmbFormula, Nothing)

		' Export the grid to a Workbook. This workbook will have a single worksheet
		Dim exportedWorkbook As Workbook = Me.ultraGridExcelExporter1.Export(Me.ugData, format)

		' Set the reference mode back on the workbook
		exportedWorkbook.IterativeCalculationsEnabled = Me.chkIterativeCalculation.Checked
		' This must be set before ApplyFormula below, so the formula text is read in the same
		' reference mode that TryParse accepted.
		exportedWorkbook.CellReferenceMode = referenceMode

		' Get access to the cell on which the formula will be applied.
		Dim calculationCell As WorksheetCell = Nothing

		' If the user has elected to not ignore the active cell, (chkIgnoreActiveCell
		' is unchecked) retrieve the active cell and determine its row and column index,
		' and get the associated cell in the exported worksheet.
		If Me.ugData.ActiveCell IsNot Nothing AndAlso Not Me.chkIgnoreActiveCell.Checked Then

			Dim activeCell As UltraGridCell = Me.ugData.ActiveCell
			' Grid indexes map straight onto the worksheet only because the header row is not
			' exported; otherwise every row would be off by one.
			calculationCell = exportedWorkbook.Worksheets(0).Rows(activeCell.Row.Index).Cells(activeCell.Column.Index)

		Else
			' Else stuff the formula in column after the last column for the first row.
			Dim table As DataTable = CType(Me.ugData.DataSource, DataTable)

			' Columns.Count is one past the last zero-based column index, so with ten columns the
			' formula goes to index 10, the first empty column to the right of J, on the first
			' data row.
			calculationCell = exportedWorkbook.Worksheets(0).Rows(0).Cells(table.Columns.Count)
		End If

		' Apply the formula to the cell.
		calculationCell.ApplyFormula(Me.cmbFormula.Text)

		' Display the result back in the txtResult. This will trigger an evaluation
		' of the calculationCell's formula.
		Me.txtResult.Value = calculationCell.Value
	End Sub

	#End Region ' btnApplyFormula_Click

	#Region "cmbFormula_ValueChanged"

	Private Sub cmbFormula_ValueChanged(sender As Object, e As EventArgs) Handles cmbFormula.ValueChanged
		' Apply is enabled only while a formula value is present.
		Me.btnApplyFormula.Enabled = DirectCast(sender, Infragistics.Win.UltraWinEditors.UltraComboEditor).Value <> Nothing
	End Sub

	#End Region ' cmbFormula_ValueChanged

	#Region "ultraGridExcelExporter1_HeaderRowExporting"

	''' <summary>
	''' Keeps worksheet row 0 as the first data row, which the index mapping in
	''' btnApplyFormula_Click relies on.
	''' </summary>
	Private Sub ultraGridExcelExporter1_HeaderRowExporting(sender As Object, e As Infragistics.Win.UltraWinGrid.ExcelExport.HeaderRowExportingEventArgs) Handles ultraGridExcelExporter1.HeaderRowExporting
		' Don't export the headers to the worksheet.
		e.Cancel = True
	End Sub

	#End Region ' ultraGridExcelExporter1_HeaderRowExporting

End Class
