Imports Excel_ColorModel.My.Resources
Imports System.IO
Imports Infragistics.Documents.Excel
Imports System.Windows.Forms
Imports Infragistics.Win
Imports System.Diagnostics

''' <summary>
''' Form that collects fill settings, writes sample cells to one worksheet and saves the workbook.
''' </summary>
Public Class frmMain

    '----------------------------------------------------------------------
    '' This class has the logic of the MainDialog.
    ''----------------------------------------------------------------------
#Region " CLASS LEVEL FIELDS "

    Private EXCELFORMAT As WorkbookFormat = WorkbookFormat.Excel2007
    Private workbook As Workbook
    Private worksheet As Worksheet
    Private selectedTint As Double
    Private selectedFillPatternStyle As Infragistics.Documents.Excel.FillPatternStyle
    Private isLinearGradientUser As Boolean

    Private primaryColor As Color
    Private backgroundPatternColor As Color
    Private patternColor As Color
    Private gradientFirstColor As Color
    Private gradientSecondColor As Color
#End Region

    ''' <summary>
    ''' This runs from the form Load event, and generation needs workbook and worksheet to be set
    ''' first.
    ''' </summary>
    Private Sub InitializeWorkbook()
        'Initialize the workbook with the defined workbook format
        '(specified in class-level fields)
        workbook = New Workbook(EXCELFORMAT)

        'Add a worksheet with the defined constants
        worksheet = workbook.Worksheets.Add(ColorModel_WorksheetName)

        'Initialize all of the combobox controls
        InitializeCombos()
    End Sub

    Private Sub CellFormatColorInfoTest()
        ' Guards against a click before the workbook exists.
        If workbook Is Nothing OrElse worksheet Is Nothing Then
            Return
        End If

        ' Sets the default column width to 96 pixels so the sample blocks and text columns keep
        ' the same width.
        worksheet.SetDefaultColumnWidth(96, WorksheetColumnWidthUnit.Pixel)

        Dim workbookColorInfo As WorkbookColorInfo
        Dim fill As CellFill

        'Write the color info, create the Fill object for this valueand
        'apply it to the cell format for the regionName identified
        workbookColorInfo = New WorkbookColorInfo(Me.primaryColor, Me.selectedTint)
        fill = CellFill.CreateSolidFill(workbookColorInfo)
        ' Every cell in A2:B3 gets the same CellFill object.
        Me.ApplyCellFormat("A2:B3", fill)

        'Write the value of the color info along with its tint to the worksheet
        worksheet.GetCell("C2").Value = String.Format(ColorModel_C2, _
                                                      primaryColor.ToString, _
                                                      selectedTint.ToString)

        'Create the new CellFillObject based on the pattern fill information 
        fill = CellFill.CreatePatternFill(New WorkbookColorInfo(backgroundPatternColor), _
                                          New WorkbookColorInfo(patternColor), _
                                          selectedFillPatternStyle)

        'Apply the format to the cells
        Me.ApplyCellFormat("A5:B6", fill)

        'Write the value of the pattern style information along 
        'with its pattern colors to the worksheet
        worksheet.GetCell("C5").Value = String.Format(ColorModel_C5, _
                                                      backgroundPatternColor.ToString, _
                                                      patternColor.ToString, _
                                                      selectedFillPatternStyle.ToString)

        Dim gradientFill As CellFill
        Dim isLinearGradient As String

        'Format the cells based on what should be created as a gradient fill
        If isLinearGradientUser Then
            ' The gradient runs at a 45 degree angle.
            gradientFill = CellFill.CreateLinearGradientFill(45, _
                                            New WorkbookColorInfo(gradientFirstColor), _
                                            New WorkbookColorInfo(gradientSecondColor))
            isLinearGradient = ColorModel_IsLinearGradient
        Else
            ' Left, top, right and bottom all at 0.5 put the inner rectangle at the cell centre,
            ' so the first colour spreads out from the middle.
            gradientFill = CellFill.CreateRectangularGradientFill(0.5, 0.5, 0.5, 0.5, _
                                                                  New WorkbookColorInfo(gradientFirstColor), _
                                                                  New WorkbookColorInfo(gradientSecondColor))
            isLinearGradient = ColorModel_IsRectangularGradient
        End If
        'Apply the format to the cells
        Me.ApplyCellFormat("A8:B9", gradientFill)

        'Write the value of the gradient information along 
        'with its colors to the worksheet
        worksheet.GetCell("C8").Value = String.Format(ColorModel_C8, _
                                                      isLinearGradient, _
                                                      gradientFirstColor.ToString, _
                                                      gradientSecondColor.ToString)

        'Save the workbook
        SaveWorkbook()
    End Sub

    Private Sub SaveWorkbook()
        'Block for the user to browse to a file name to save to
        Dim saveDialog As New SaveFileDialog()
        ' Only .xlsx is offered, which matches the Excel2007 format in EXCELFORMAT; if that format
        ' changes, the filter and extension must change with it.
        saveDialog.Filter = "Excel files|*.xlsx"
        saveDialog.DefaultExt = "xlsx"

        'If all is well save the workbook to the path on disk.
        If Not workbook Is Nothing AndAlso saveDialog.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            Try
                Using workbookStream As Stream = saveDialog.OpenFile()

                    workbook.Save(workbookStream)
                End Using
            Catch exc As IOException
                MessageBox.Show(exc.Message)
            End Try

            'Try to open the file based on the file which should be 
            'associated with Excel
            Try
                ' This opens the saved file with whatever program is registered for .xlsx.
                Process.Start(saveDialog.FileName)
            Catch exc As Exception
                Dim messageText As String = String.Format(ColorModel_SaveException, exc.Message)
                MessageBox.Show(messageText)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Needs worksheet to be set, and regionName must be a range reference such as "A2:B3".
    ''' </summary>
    Private Sub ApplyCellFormat(ByVal regionName As String, _
                                ByVal cellFillFormat As CellFill)
        'Get the range identified by regionName
        Dim worksheetRegion As WorksheetRegion = worksheet.GetRegion(regionName)

        'Iterate through each of the cells in the region
        For Each currentCell As WorksheetCell In worksheetRegion

            'Set the cell format fill to the new cell fill
            currentCell.CellFormat.Fill = cellFillFormat
        Next currentCell
    End Sub

    Private Sub InitializeCombos()
        'Populate the tint values
        FillTint()

        'Populate the pattern style types
        FillPatternTypes()

        'Populate the gradient type values
        FillGradientChoices()

        ' The colour fields are otherwise set only in the pickers' ValueChanged handlers, so they
        ' are copied here to hold the designer colours before any change.
        SetFillColors()
    End Sub

    Private Sub FillTint()
        'Populate the tints valuelist for the tinting combobox
        Dim tintValueList As New ValueList()
        ' Nineteen items from "-0.9" to "0.9" in steps of 0.1.
        For i As Integer = -9 To 9
            tintValueList.ValueListItems.Add(String.Format("{0:0.0}", (i / 10)))
        Next i
        cboTint.ValueList = tintValueList
        ' Index 12 is i = -9 + 12 = 3, so the tint starts at "0.3".
        cboTint.SelectedIndex = 12
    End Sub

    Private Sub FillPatternTypes()
        'Set the pattern types
        Dim patternValueList As New ValueList()
        For Each patternStyle As Infragistics.Documents.Excel.FillPatternStyle In [Enum].GetValues(GetType(Infragistics.Documents.Excel.FillPatternStyle))
            patternValueList.ValueListItems.Add(patternStyle, patternStyle.ToString)
        Next
        cboPatternStyle.ValueList = patternValueList
        ' The list holds every FillPatternStyle value, and index 1 selects the second one.
        cboPatternStyle.SelectedIndex = 1
    End Sub

    Private Sub FillGradientChoices()
        'Set the gradient types
        cboGradientType.Items.Add(ColorModel_Linear)
        cboGradientType.Items.Add(ColorModel_Rectangular)
        ' Index 1 is Rectangular, so the default gradient is rectangular.
        cboGradientType.SelectedIndex = 1
    End Sub

    Private Sub SetFillColors()
        'Initialize the attributes according to their controls
        primaryColor = colorSolidColor.Color
        patternColor = colorPatternColor.Color
        backgroundPatternColor = colorPatternBackground.Color
        gradientFirstColor = colorGradientFirst.Color
        gradientSecondColor = colorGradientSecond.Color
    End Sub

#Region " EVENT HANDLERS "

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'When the form loads, initialize the workbook
        InitializeWorkbook()
    End Sub

    Private Sub btnGenerate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenerate.Click
        'Create the worksheet and apply the colors and format
        CellFormatColorInfoTest()
    End Sub

    Private Sub cboTint_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTint.ValueChanged
        Dim cbo As UltraWinEditors.UltraComboEditor = TryCast(sender, UltraWinEditors.UltraComboEditor)
        ' String.Format and Double.Parse both use the current culture, so the text round-trips
        ' even where the decimal mark is a comma. selectedTint is set nowhere else.
        selectedTint = Double.Parse(cbo.SelectedItem.ToString)
    End Sub

    Private Sub colorSolidColor_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles colorSolidColor.ValueChanged
        primaryColor = colorSolidColor.Color
    End Sub

    Private Sub colorPatternBackground_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles colorPatternBackground.ValueChanged
        backgroundPatternColor = colorPatternBackground.Color
    End Sub

    Private Sub colorPatternColor_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles colorPatternColor.ValueChanged
        patternColor = colorPatternColor.Color
    End Sub

    Private Sub colorGradientFirst_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles colorGradientFirst.ValueChanged
        gradientFirstColor = colorGradientFirst.Color
    End Sub

    Private Sub colorGradientSecond_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles colorGradientSecond.ValueChanged
        gradientSecondColor = colorGradientSecond.Color
    End Sub

    Private Sub cboPatternStyle_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPatternStyle.ValueChanged
        Dim cbo As UltraWinEditors.UltraComboEditor = TryCast(sender, UltraWinEditors.UltraComboEditor)
        ' The index maps to the enum value only because FillPatternTypes adds items in
        ' Enum.GetValues order, so this holds only while the values run 0, 1, 2 with no gaps.
        selectedFillPatternStyle = CType(cbo.SelectedIndex, Infragistics.Documents.Excel.FillPatternStyle)
    End Sub

    Private Sub cboGradientType_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGradientType.ValueChanged
        Dim cbo As UltraWinEditors.UltraComboEditor = TryCast(sender, UltraWinEditors.UltraComboEditor)
        ' Index 0 is Linear because FillGradientChoices adds Linear first; keep the two in step.
        isLinearGradientUser = (cbo.SelectedIndex = 0)
    End Sub

#End Region
End Class
