' These tests exercise four pieces: the RTF document toolbar, the whiteboard, the Gantt print
' settings form and NumericDataSample. Each form is created by name and shown, and its private
' controls are read by reflection. Its event handlers are invoked directly by name, and tool
' clicks are sent with a ToolClickEventArgs for the keyed tool. Every form is closed in Finally.
Imports System.Reflection
Imports Infragistics.Samples
Imports Infragistics.Win.Printing
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGanttView
Imports Infragistics.Win.UltraWinGanttView.Printing
Imports Infragistics.Win.UltraWinToolbars
Imports Xunit

Public Class MoreJobsTests

    <Fact>
    Public Sub RtfTools_AlignItalicCopyAndPaste()
        Dim doc As Form = Shown("RTFDocumentForm")
        Try
            Dim box As RichTextBox = Field(Of RichTextBox)(doc, "richTextBox1")
            box.Text = "format me"
            ' This selects the first six characters, "format", which are the target of the italic,
            ' align and copy steps.
            box.Select(0, 6)
            Dim manager As UltraToolbarsManager = Field(Of UltraToolbarsManager)(doc, "ultraToolbarsManager1")
            ' The state button is checked before the handler runs, because the test expects the
            ' handler to read the tool's state.
            CType(manager.Tools("Italic"), StateButtonTool).Checked = True
            Click(doc, "ultraToolbarsManager1_ToolClick", "Italic")
            Assert.True(box.SelectionFont.Italic)
            Click(doc, "ultraToolbarsManager1_ToolClick", "Align Center")
            Assert.Equal(HorizontalAlignment.Center, box.SelectionAlignment)
            Click(doc, "ultraToolbarsManager1_ToolClick", "Copy")
            ' A caret at TextLength 9 with an empty selection makes Paste append rather than
            ' replace: "format me" + "format" gives "format meformat".
            box.Select(box.TextLength, 0)
            Click(doc, "ultraToolbarsManager1_ToolClick", "Paste")
            Assert.Equal("format meformat", box.Text)
        Finally
            doc.Close()
        End Try
    End Sub

    <Fact>
    Public Sub WhiteBoard_ThicknessListSetsTheLineTool_AndClearBlanksTheCanvas()
        Dim board As Form = Shown("WhiteBoardForm")
        Try
            Dim list As ListBox = Field(Of ListBox)(board, "listBox1")
            Assert.Equal(10, list.Items.Count)
            ' Index 3 is expected to give thickness 4 on both the tool's Tag and its caption.
            list.SelectedIndex = 3
            ' The MouseUp handler is invoked directly with a left-button click at (5, 5), standing
            ' in for a real mouse event.
            Handle(board, "LineThicknessListBox_MouseUp", list, New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
            Dim tool As ToolBase = Field(Of UltraToolbarsManager)(board, "ultraToolbarsManager1").Tools("Line Thickness")
            Assert.Equal(4, tool.SharedProps.Tag)
            Assert.Equal("Line Thickness 4", tool.SharedProps.Caption)

            Dim picture As PictureBox = Field(Of PictureBox)(board, "pictureBox1")
            ' Down at (10, 10) and a drag to (60, 10) draw a horizontal stroke; pixel (35, 10)
            ' lies on it, so after Clear it is expected to be white again.
            Handle(board, "PictureBox1_MouseDown", picture, New MouseEventArgs(MouseButtons.Left, 1, 10, 10, 0))
            Handle(board, "PictureBox1_MouseMove", picture, New MouseEventArgs(MouseButtons.Left, 0, 60, 10, 0))
            Click(board, "WhiteBoardUltraToolbarsManager_ToolClick", "Clear")
            ' The colors are compared through ToArgb because Color equality also compares whether
            ' a color is named, and GetPixel returns an unnamed color.
            Assert.Equal(Color.White.ToArgb(), CType(picture.Image, Bitmap).GetPixel(35, 10).ToArgb())
        Finally
            board.Close()
        End Try
    End Sub

    <Fact>
    Public Sub PrintGanttView_AppearanceComboAndPrintOptions_SetTheDocument()
        Dim form As Form = Shown("PrintGanttView")
        Try
            Dim document As UltraGanttViewPrintDocument = Field(Of UltraGanttViewPrintDocument)(form, "ultraGanttViewPrintDocument1")
            ' Index 1 is expected to put the details-area appearance itself into the property
            ' grid; Assert.Same checks that it is the same instance, not a copy.
            Field(Of UltraComboEditor)(form, "cmbLegendAppearances").SelectedIndex = 1
            Assert.Same(document.LegendSettings.DetailsAreaSettings.Appearance, Field(Of PropertyGrid)(form, "pgLegendAppearances").SelectedObject)
            Assert.Equal("The appearance of the legend's details area.", Field(Of Control)(form, "lblLegendAppearance").Text)
            Field(Of UltraCheckEditor)(form, "chkExpandTasksonPrint").Checked = False
            Assert.False(document.ExpandAllTasks)
            ' Index 2 is expected to set the page-number token as the right-hand text.
            Field(Of UltraComboEditor)(form, "cmbTextRight").SelectedIndex = 2
            Assert.Equal(UltraPrintDocument.PageNumberToken, document.LegendSettings.DetailsAreaSettings.TextRight)
            ' A value of 2.7 is expected to give a width of 2, so the fraction is dropped rather
            ' than rounded up.
            Field(Of UltraNumericEditor)(form, "editDetailsAreaWidth").Value = 2.7
            Assert.Equal(2, document.LegendSettings.DetailsAreaWidth)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub NumericDataSample_IndexesItsPointsOneToNineInAddOrder()
        Dim sample As New NumericDataSample()
        ' The points are expected to be indexed 1 through 9 in enumeration order, and the third
        ' point, at position 2, has a Y of 6.0.
        Assert.Equal(Enumerable.Range(1, 9), sample.Select(Function(p) p.Index))
        Assert.Equal(6.0, sample(2).Y)
    End Sub

End Class
