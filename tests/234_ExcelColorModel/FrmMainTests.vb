' Tests frmMain, which writes a worksheet of colored blocks using the picked solid color, tint,
' pattern and gradient. Generate clicks the Generate button, closes the save dialog that opens,
' and reads the form's private worksheet field by reflection. Some tests check that Worksheet in
' memory. Others save its workbook to a temp file and reopen it with the Open XML SDK to see the
' styles as written, deleting the file in Finally.
Imports System.Reflection
Imports Excel_ColorModel
Imports Infragistics.Documents.Excel
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

Public Class FrmMainTests

    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    ' Clicks Generate and cancels the save dialog it opens; returns the worksheet written.
    Private Shared Function Generate(form As frmMain) As Worksheet
        ' The save dialog is modal, so PerformClick only returns once it closes. This WinForms
        ' timer ticks inside the dialog's message loop and cancels and closes every open form
        ' other than the main one.
        Dim closer As New Timer() With {.Interval = 100}
        AddHandler closer.Tick, Sub(s, e)
                                    For Each open As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot form).ToList()
                                        open.DialogResult = DialogResult.Cancel
                                        open.Close()
                                    Next
                                End Sub
        closer.Start()
        Try
            Find(Of UltraButton)(form, "btnGenerate").PerformClick()
        Finally
            ' The timer is disposed so it stops firing after the click returns.
            closer.Dispose()
        End Try
        ' The worksheet field is private, so it is read with NonPublic reflection.
        Return DirectCast(GetType(frmMain).GetField("worksheet", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(form), Worksheet)
    End Function

    <Fact>
    Public Sub Generate_FillsTheThreeBlocksWithThePickedColorsAndDescribesThem()
        Dim form As New frmMain()
        Try
            form.Show()
            Application.DoEvents()
            Find(Of UltraColorPicker)(form, "colorSolidColor").Color = Color.Red
            ' Tint index 4 gives -0.5, as the asserts below expect.
            Find(Of UltraComboEditor)(form, "cboTint").SelectedIndex = 4
            Find(Of UltraComboEditor)(form, "cboGradientType").SelectedIndex = 0

            Dim sheet = Generate(form)

            Dim solid = DirectCast(sheet.GetCell("B3").CellFormat.Fill, CellFillPattern)
            ' B3 holds the solid block and C2 holds its description.
            Assert.Equal(Color.Red, solid.BackgroundColorInfo.GetResolvedColor(Nothing))
            Assert.Equal(-0.5, solid.BackgroundColorInfo.Tint.Value, 6)
            ' The expected text is built with Color's own ToString, so it matches however the form
            ' formats the color.
            Assert.Equal(String.Format("Solid fill of the color {0} with the tint {1}", Color.Red, -0.5), sheet.GetCell("C2").Value)
            Assert.IsType(Of CellFillPattern)(sheet.GetCell("A5").CellFormat.Fill)
            Dim gradient = DirectCast(sheet.GetCell("A9").CellFormat.Fill, CellFillLinearGradient)
            Assert.Equal(45.0, gradient.Angle)
            Assert.StartsWith("Linear gradient fill", CStr(sheet.GetCell("C8").Value))
            ' The description column has no fill, so C3 has no fill of its own.
            Assert.Null(sheet.GetCell("C3").CellFormat.Fill)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Generate_SavedWorkbookHoldsTintPatternGradientAndColumnWidth()
        Dim form As New frmMain()
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), "234_colormodel.xlsx")
        Try
            form.Show()
            Application.DoEvents()
            ' Tint index 14 gives 0.5.
            Find(Of UltraComboEditor)(form, "cboTint").SelectedIndex = 14
            Find(Of UltraComboEditor)(form, "cboGradientType").SelectedIndex = 0
            Generate(form).Workbook.Save(path)

            Using document = DocumentFormat.OpenXml.Packaging.SpreadsheetDocument.Open(path, False)
                Dim part = document.WorkbookPart.WorksheetParts.Single()
                Dim styles = document.WorkbookPart.WorkbookStylesPart.Stylesheet
                ' A styled xlsx cell reaches its fill through two indexes: its StyleIndex selects
                ' an entry in CellFormats, and that entry's FillId selects an entry in Fills.
                Dim fillOf = Function(address As String)
                                 Dim cell = part.Worksheet.Descendants(Of DocumentFormat.OpenXml.Spreadsheet.Cell)().Single(Function(c) c.CellReference.Value = address)
                                 Dim format = DirectCast(styles.CellFormats.ChildElements(CInt(cell.StyleIndex.Value)), DocumentFormat.OpenXml.Spreadsheet.CellFormat)
                                 Return DirectCast(styles.Fills.ChildElements(CInt(format.FillId.Value)), DocumentFormat.OpenXml.Spreadsheet.Fill)
                             End Function
                Dim solid = fillOf("B3").PatternFill
                ' Colors are compared as 8 hex digits of ARGB, the form the Rgb attribute holds.
                ' No color is picked in this test, so LightBlue is the form's starting solid
                ' color.
                Assert.Equal(Color.LightBlue.ToArgb().ToString("X8"), solid.ForegroundColor.Rgb.Value)
                Assert.Equal(0.5, solid.ForegroundColor.Tint.Value, 6)
                ' The pattern block's style is Solid at first: it shows its background color.
                Dim pattern = fillOf("A5").PatternFill
                Assert.Equal(Color.DarkOrange.ToArgb().ToString("X8"), pattern.ForegroundColor.Rgb.Value)
                Dim gradient = fillOf("B9").GradientFill
                Assert.Equal(45.0, gradient.Degree.Value)
                Assert.Equal(Color.PaleGreen.ToArgb().ToString("X8"), gradient.Elements(Of DocumentFormat.OpenXml.Spreadsheet.GradientStop)().Last().Color.Rgb.Value)
                ' 96 / 7 is about 13.71, compared to 2 decimal places.
                Assert.Equal(96 / 7, part.Worksheet.GetFirstChild(Of DocumentFormat.OpenXml.Spreadsheet.SheetFormatProperties)().DefaultColumnWidth.Value, 2)
                ' An empty result means the validator found no schema errors in the saved package.
                Assert.Empty(New DocumentFormat.OpenXml.Validation.OpenXmlValidator().Validate(document))
            End Using
        Finally
            form.Close()
            IO.File.Delete(path)
        End Try
    End Sub

    ''' <summary>A pattern picked in the list is written with its pattern color over its background color.</summary>
    <Fact>
    Public Sub Generate_WritesThePatternPicked()
        Dim form As New frmMain()
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), "234_pattern.xlsx")
        Try
            form.Show()
            Application.DoEvents()
            Dim styles = Find(Of UltraComboEditor)(form, "cboPatternStyle")
            ' The item is located by its display text, so the test does not depend on where
            ' DarkTrellis sits in the list.
            styles.SelectedIndex = styles.Items.Cast(Of Infragistics.Win.ValueListItem)().ToList().FindIndex(Function(i) i.DisplayText = "DarkTrellis")
            Generate(form).Workbook.Save(path)

            Using document = DocumentFormat.OpenXml.Packaging.SpreadsheetDocument.Open(path, False)
                Dim cell = document.WorkbookPart.WorksheetParts.Single().Worksheet.Descendants(Of DocumentFormat.OpenXml.Spreadsheet.Cell)().Single(Function(c) c.CellReference.Value = "B6")
                Dim stylesheet = document.WorkbookPart.WorkbookStylesPart.Stylesheet
                Dim format = DirectCast(stylesheet.CellFormats.ChildElements(CInt(cell.StyleIndex.Value)), DocumentFormat.OpenXml.Spreadsheet.CellFormat)
                Dim pattern = DirectCast(stylesheet.Fills.ChildElements(CInt(format.FillId.Value)), DocumentFormat.OpenXml.Spreadsheet.Fill).PatternFill
                Assert.Equal(DocumentFormat.OpenXml.Spreadsheet.PatternValues.DarkTrellis, pattern.PatternType.Value)
                ' The pattern color is written as the foreground and the block's color as the
                ' background.
                Assert.Equal(Color.YellowGreen.ToArgb().ToString("X8"), pattern.ForegroundColor.Rgb.Value)
                Assert.Equal(Color.DarkOrange.ToArgb().ToString("X8"), pattern.BackgroundColor.Rgb.Value)
            End Using
        Finally
            form.Close()
            IO.File.Delete(path)
        End Try
    End Sub

    <Fact>
    Public Sub Generate_TakesTheTintPickedWithTheDownArrow()
        Dim form As New frmMain()
        Try
            form.Show()
            Application.DoEvents()
            Dim tint = Find(Of UltraComboEditor)(form, "cboTint")
            ' Two Down key presses go to the combo through protected OnKeyDown. Starting from the
            ' 0.3 tint, the test expects them to reach 0.5.
            For i = 1 To 2
                GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(tint, {New KeyEventArgs(Keys.Down)})
            Next

            Assert.Equal(0.5, DirectCast(Generate(form).GetCell("B3").CellFormat.Fill, CellFillPattern).BackgroundColorInfo.Tint.Value, 6)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Generate_ByDefault_WritesARectangularGradientFromTheCentre()
        Dim form As New frmMain()
        Try
            form.Show()
            Application.DoEvents()
            Dim sheet = Generate(form)
            Dim gradient = DirectCast(sheet.GetCell("B8").CellFormat.Fill, CellFillRectangularGradient)
            ' Left and Bottom of 0.5 place the rectangular gradient's inner rectangle at the
            ' cell's centre.
            Assert.Equal(0.5, gradient.Left)
            Assert.Equal(0.5, gradient.Bottom)
            ' With nothing picked, A2's solid block carries the starting tint of 0.3.
            Assert.Equal(0.3, DirectCast(sheet.GetCell("A2").CellFormat.Fill, CellFillPattern).BackgroundColorInfo.Tint.Value, 6)
            ' The pattern block's style starts as Solid.
            Assert.Equal(FillPatternStyle.Solid, DirectCast(sheet.GetCell("B6").CellFormat.Fill, CellFillPattern).PatternStyle)
        Finally
            form.Close()
        End Try
    End Sub

End Class
