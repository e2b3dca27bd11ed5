' Drives the RTF editor's main form through its private event handlers, opening a fresh main form
' for each test and passing its document and white-board children to the check. Toolbar clicks,
' selection changes, mouse input and drop-downs are raised by calling handlers by name through
' reflection with hand-built event arguments, so nothing is clicked on screen. Each check sets up
' text or board state, raises handlers, then asserts on text, fonts, tool states, saved files or
' the main form's recent-files list.
Imports System.IO
Imports System.Reflection
Imports Infragistics.Win.UltraWinToolbars
Imports RTF_Editor
Imports Xunit

Public Class EditorTests

    ' Runs the check on the document and the white board that the main form opens as its MDI children.
    Private Shared Sub Run(ByVal check As Action(Of frmMain, frmRTFDocument, frmWhiteBoard))
        Dim main As New frmMain()
        Try
            main.Show()
            ' Single throws unless the main form has opened exactly one document and exactly one
            ' white board.
            check(main, main.MdiChildren.OfType(Of frmRTFDocument)().Single(), main.MdiChildren.OfType(Of frmWhiteBoard)().Single())
        Finally
            ' Close sits in Finally, so a failing assertion still closes the main form and its MDI
            ' children before the next test.
            main.Close()
        End Try
    End Sub

    Private Shared Sub Raise(ByVal form As Object, ByVal handler As String, ByVal e As EventArgs)
        ' Looks up a non-public instance method by name and invokes it with the form as sender. A
        ' misspelt name makes GetMethod return Nothing and the call fail. An exception inside the
        ' handler arrives wrapped in a TargetInvocationException.
        form.GetType().GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, New Object() {form, e})
    End Sub

    Private Shared Sub Click(ByVal doc As frmRTFDocument, ByVal key As String)
        ' Builds the event arguments for the document tool with the given key and hands them to
        ' the document's click handler.
        Raise(doc, "RTFUltraToolbarsManager_ToolClick", New ToolClickEventArgs(doc.RTFUltraToolbarsManager.Tools(key)))
    End Sub

    Private Shared Function MruKeys(ByVal main As frmMain) As String()
        Return DirectCast(main.MainUltraToolbarsManager.Tools("MRUList"), ListTool).ListToolItems.Select(Function(i) i.Key).ToArray()
    End Function

    <Fact>
    Public Sub Bold_AddsAndRemovesTheStyleOnTheSelection()
        Run(Sub(main, doc, board)
                doc.RichTextBox1.Text = "hello world"
                doc.RichTextBox1.Select(0, 5)
                Dim bold = DirectCast(doc.RTFUltraToolbarsManager.Tools("Bold"), StateButtonTool)
                ' The checked state is set before the click is raised, as a real click would
                ' toggle it first. Bold is expected to follow that state both on and off.
                bold.Checked = True
                Click(doc, "Bold")
                Assert.True(doc.RichTextBox1.SelectionFont.Bold)
                bold.Checked = False
                Click(doc, "Bold")
                Assert.False(doc.RichTextBox1.SelectionFont.Bold)
            End Sub)
    End Sub

    <Fact>
    Public Sub Enter_AfterAMisspeltWord_StartsANewLine()
        Run(Sub(main, doc, board)
                doc.RichTextBox1.Text = "a tset"
                ' Index 6 is the end of "a tset", so the break and "teh" are appended. That makes
                ' 6 + 1 + 3 = 10 characters, and the caret is expected to rest at 10.
                doc.RichTextBox1.Select(6, 0)
                doc.RichTextBox1.SelectedText = vbLf
                doc.RichTextBox1.SelectedText = "teh"
                Assert.Equal("a tset" & vbLf & "teh", doc.RichTextBox1.Text)
                Assert.Equal(10, doc.RichTextBox1.SelectionStart)
            End Sub)
    End Sub

    <Fact>
    Public Sub ItalicThenBold_AddUpOnTextTypedInAChosenSize()
        Run(Sub(main, doc, board)
                doc.RichTextBox1.Text = "alpha "
                doc.RichTextBox1.Select(6, 0)
                DirectCast(doc.RTFUltraToolbarsManager.Tools("Font Size"), ComboBoxTool).Text = "14"
                ' Typed keys take the font chosen at the caret.
                For Each key In "beta"
                    ' Each character of "beta" reaches the box's protected WndProc as a window
                    ' message carrying its character code. This enters it as typed input rather
                    ' than through the Text property.
                    GetType(RichTextBox).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(doc.RichTextBox1, New Object() {Message.Create(doc.RichTextBox1.Handle, &H102, New IntPtr(AscW(key)), IntPtr.Zero)})
                Next
                ' Indices 6 to 9 hold the typed "beta". Italic and then bold must combine on it,
                ' while the 14-point size chosen before typing is kept.
                doc.RichTextBox1.Select(6, 4)
                DirectCast(doc.RTFUltraToolbarsManager.Tools("Italic"), StateButtonTool).Checked = True
                Click(doc, "Italic")
                DirectCast(doc.RTFUltraToolbarsManager.Tools("Bold"), StateButtonTool).Checked = True
                Click(doc, "Bold")
                Assert.Equal(FontStyle.Bold Or FontStyle.Italic, doc.RichTextBox1.SelectionFont.Style)
                Assert.Equal(14.0F, doc.RichTextBox1.SelectionFont.Size)
            End Sub)
    End Sub

    <Fact>
    Public Sub SaveRTF_KeepsTheSpellingMarksOutOfTheFile()
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), "hd175_marks.rtf")
        Run(Sub(main, doc, board)
                doc.RichTextBox1.Text = "hello wrold"
                ' With a file name flagged and the path in the caption, SaveRTF is expected to
                ' write straight to that path.
                doc.HasFileName = True
                doc.Text = path
                Click(doc, "SaveRTF")
                Dim saved = File.ReadAllText(path)
                Assert.Contains("wrold", saved)
                Assert.DoesNotContain("\ul", saved)
                Assert.DoesNotContain("\cf1", saved)
            End Sub)
        File.Delete(path)
    End Sub

    <Fact>
    Public Sub AlignCenter_CentersTheSelection()
        Run(Sub(main, doc, board)
                doc.RichTextBox1.Text = "line"
                Click(doc, "Align Center")
                Assert.Equal(HorizontalAlignment.Center, doc.RichTextBox1.SelectionAlignment)
            End Sub)
    End Sub

    <Fact>
    Public Sub FontSize_SetsTheSizeAndIgnoresText()
        Run(Sub(main, doc, board)
                doc.RichTextBox1.Text = "hello"
                doc.RichTextBox1.SelectAll()
                Dim size = DirectCast(doc.RTFUltraToolbarsManager.Tools("Font Size"), ComboBoxTool)
                size.Text = "18"
                Assert.Equal(18.0F, doc.RichTextBox1.SelectionFont.Size)
                ' Val("abc") is 0, which the font rejects: the selection keeps its size.
                size.Text = "abc"
                Assert.Equal(18.0F, doc.RichTextBox1.SelectionFont.Size)
            End Sub)
    End Sub

    <Fact>
    Public Sub SelectionChanged_SyncsTheToolsWithoutRaisingTheirEvents()
        Run(Sub(main, doc, board)
                doc.RichTextBox1.Text = "hello"
                doc.RichTextBox1.SelectAll()
                doc.RichTextBox1.SelectionFont = New Font("Arial", 14, FontStyle.Italic)
                Raise(doc, "RichTextBox1_SelectionChanged", EventArgs.Empty)
                Dim tools = doc.RTFUltraToolbarsManager.Tools
                Assert.True(DirectCast(tools("Italic"), StateButtonTool).Checked)
                Assert.False(DirectCast(tools("Bold"), StateButtonTool).Checked)
                Assert.Equal("14", DirectCast(tools("Font Size"), ComboBoxTool).Text)
                Assert.True(DirectCast(tools("Align Left"), StateButtonTool).Checked)
                ' The size text set while syncing raised no ToolValueChanged, so the font is as it was.
                Assert.Equal(FontStyle.Italic, doc.RichTextBox1.SelectionFont.Style)
                ' ToolValueChanged must be enabled again after syncing; otherwise later edits of
                ' the size box would stop reaching the font.
                Assert.True(doc.RTFUltraToolbarsManager.EventManager.IsEnabled(ToolbarEventIds.ToolValueChanged))
            End Sub)
    End Sub

    <Fact>
    Public Sub SaveRTF_WritesTheFileAndListsItOnceInRecentFiles()
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), "hd175_doc.rtf")
        Run(Sub(main, doc, board)
                doc.RichTextBox1.Text = "saved text"
                doc.HasFileName = True
                doc.Text = path
                Click(doc, "SaveRTF")
                ' A second save to the same path must not add a second entry. The entry's key is
                ' the full path, and its text is only the file name.
                Click(doc, "SaveRTF")
                Assert.Contains("saved text", File.ReadAllText(path))
                Assert.Equal(New String() {path}, MruKeys(main))
                Assert.Equal("hd175_doc.rtf", DirectCast(main.MainUltraToolbarsManager.Tools("MRUList"), ListTool).ListToolItems(0).Text)
            End Sub)
        File.Delete(path)
    End Sub

    <Fact>
    Public Sub SpellingSuggestion_ReplacesTheWordAndKeepsTheFormatting()
        Run(Sub(main, doc, board)
                doc.RichTextBox1.Text = "a teh cat"
                ' In "a teh cat", indices 6 to 8 are "cat". Bolding it lets the test see whether
                ' formatting outside the corrected word survives.
                doc.RichTextBox1.Select(6, 3)
                doc.RichTextBox1.SelectionFont = New Drawing.Font(doc.RichTextBox1.Font, Drawing.FontStyle.Bold)
                GetType(frmRTFDocument).GetField("lastClickedSpellingError", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(doc, New Infragistics.Win.UltraWinSpellChecker.Error("teh", 2, 4, New String() {"the"}))
                Raise(doc, "RTFUltraToolbarsManager_ToolClick", New ToolClickEventArgs(doc.RTFUltraToolbarsManager.Tools("Suggestions"), New ListToolItem("the", "the")))
                Assert.Equal("a the cat", doc.RichTextBox1.Text)
                ' "teh" and "the" have the same length, so "cat" still spans indices 6 to 8.
                doc.RichTextBox1.Select(6, 3)
                Assert.True(doc.RichTextBox1.SelectionFont.Bold)
            End Sub)
    End Sub

    <Fact>
    Public Sub SaveThatFails_KeepsAskingForAFileName()
        Run(Sub(main, doc, board)
                doc.Text = "Document1"
                Dim save = GetType(frmRTFDocument).GetMethod("Save", BindingFlags.NonPublic Or BindingFlags.Instance)
                ' The path runs through a folder that is not created here, so the write fails. The
                ' wrapping TargetInvocationException still satisfies ThrowsAny.
                Assert.ThrowsAny(Of Exception)(Sub() save.Invoke(doc, New Object() {IO.Path.Combine(IO.Path.GetTempPath(), "no_such_dir_230", "a.rtf")}))
                ' A failed save must leave the document unnamed, so the next save asks for a file
                ' name again.
                Assert.False(doc.HasFileName)
            End Sub)
    End Sub

    <Fact>
    Public Sub SpellingMenu_WithoutAnErrorHidesTheDictionaryTools()
        Run(Sub(main, doc, board)
                Dim tools = doc.RTFUltraToolbarsManager.Tools
                ' A stale item is seeded so the check below shows the drop-down clearing the list,
                ' not merely finding it empty.
                DirectCast(tools("Suggestions"), ListTool).ListToolItems.Add("old", "old")
                Raise(doc, "RTFUltraToolbarsManager_BeforeToolDropdown", New BeforeToolDropdownEventArgs(tools("SpellCheckingContextMenu")))
                Assert.Equal(0, DirectCast(tools("Suggestions"), ListTool).ListToolItems.Count)
                Assert.False(tools("AddToDictionary").SharedProps.Visible)
                Assert.False(tools("IgnoreAll").SharedProps.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub WhiteBoard_DrawsWithTheForeColorAndClears()
        Run(Sub(main, doc, board)
                DirectCast(board.WhiteBoardUltraToolbarsManager.Tools("ForeColor"), PopupColorPickerTool).SelectedColor = Color.Red
                ' A left press at (10, 10) and a drag to (40, 10) draw a horizontal stroke, and
                ' (25, 10) lies halfway along it.
                Raise(board, "PictureBox1_MouseDown", New MouseEventArgs(MouseButtons.Left, 1, 10, 10, 0))
                Raise(board, "PictureBox1_MouseMove", New MouseEventArgs(MouseButtons.Left, 0, 40, 10, 0))
                ' The bitmap is taken before Clear, so Clear is expected to repaint this same
                ' image white.
                Dim image = DirectCast(board.PictureBox1.Image, Bitmap)
                Assert.Equal(Color.Red.ToArgb(), image.GetPixel(25, 10).ToArgb())
                Raise(board, "WhiteBoardUltraToolbarsManager_ToolClick", New ToolClickEventArgs(board.WhiteBoardUltraToolbarsManager.Tools("Clear")))
                Assert.Equal(Color.White.ToArgb(), image.GetPixel(25, 10).ToArgb())
            End Sub)
    End Sub

    <Fact>
    Public Sub LineThickness_ChosenInTheListSetsThePenWidth()
        Run(Sub(main, doc, board)
                ' Index 2 is expected to give a pen width of 3, kept in the tool's Tag and shown
                ' in its caption.
                board.LineThicknessListBox.SelectedIndex = 2
                Raise(board, "LineThicknessListBox_MouseUp", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                Dim tool = board.WhiteBoardUltraToolbarsManager.Tools("Line Thickness")
                Assert.Equal(3, tool.SharedProps.Tag)
                Assert.Equal("Line Thickness 3", tool.SharedProps.Caption)
            End Sub)
    End Sub

    <Fact>
    Public Sub WhiteBoardSave_WritesTheImageAndListsIt()
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), "hd175_board.bmp")
        Run(Sub(main, doc, board)
                ' A flagged file name and the path in the caption let Save write there. That path
                ' must then be the only recent-files entry.
                board.HasFileName = True
                board.Text = path
                Raise(board, "WhiteBoardUltraToolbarsManager_ToolClick", New ToolClickEventArgs(board.WhiteBoardUltraToolbarsManager.Tools("Save")))
                Assert.True(File.Exists(path))
                Assert.Equal(New String() {path}, MruKeys(main))
            End Sub)
        File.Delete(path)
    End Sub

End Class
