' Opens the sample forms one at a time and drives them through their fields and private handlers.
' It covers the MDI form's painting, and the RTF document's toolbar state, spelling menu, bold
' tool and saving. It also covers the whiteboard's drawing and saving, the Gantt and print forms,
' the data binding form, and several small dialogs and controls. Forms come from Shown, or from
' PartType with Activator, and controls are reached with Field. Every test closes or disposes what
' it opened in Finally, so the next test starts without leftover windows. Tests that save use
' fixed names in the temp folder, deleted before and after.
Imports System.IO
Imports Infragistics.Samples
Imports Infragistics.Win
Imports Infragistics.Win.Printing
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGanttView
Imports Infragistics.Win.UltraWinGanttView.Printing
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinToolbars
Imports Xunit

Public Class FormsTests

    <Fact>
    Public Sub MdiForm_PaintsLine1AndTheResourceLine2()
        Dim form As MdiForm = CType(Shown("MdiForm"), MdiForm)
        Try
            form.Line1 = "First line"
            form.Line2 = "replaced"
            Using bitmap As New Bitmap(600, 200), g As Graphics = Graphics.FromImage(bitmap)
                ' OnPaint is found by its (Object, PaintEventArgs) signature and drawn into a 600
                ' by 200 bitmap instead of the screen, so the pixels can be read back.
                GetType(MdiForm).GetMethod("OnPaint", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic, Nothing, {GetType(Object), GetType(PaintEventArgs)}, Nothing).Invoke(form, {form, New PaintEventArgs(g, New Rectangle(0, 0, 600, 200))})
                ' The Line2 set above must be replaced by the resource text during painting.
                Assert.Equal("Drag the panes and the tabs with a finger.", form.Line2)
                Dim blue As Boolean = False
                ' A new bitmap is fully transparent black, so any pixel with blue over 128 and
                ' some opacity in the box from (100,50) to (300,130) shows something was painted
                ' there.
                For x As Integer = 100 To 300
                    For y As Integer = 50 To 130
                        If bitmap.GetPixel(x, y).B > 128 AndAlso bitmap.GetPixel(x, y).A > 0 Then blue = True
                    Next
                Next
                Assert.True(blue)
            End Using
        Finally
            form.Close()
        End Try
    End Sub

    ' Shows the main form and an RTF document in it.
    Private Shared Function OpenRtfDocument(main As MainForm) As Form
        main.Show()
        ' The document type is found by name and built with its parameterless constructor;
        ' MdiParent is set before Show so it opens as a child of the main form.
        Dim doc As Form = CType(Activator.CreateInstance(PartType("RTFDocumentForm")), Form)
        doc.MdiParent = main
        doc.Show()
        ' DoEvents lets the child's load and layout messages run before a test reads its tools.
        Application.DoEvents()
        Return doc
    End Function

    <Fact>
    Public Sub RtfDocument_SelectingText_ShowsItsFontAndSizeAndBoldInTheTools()
        Dim main As New MainForm()
        Try
            Dim doc As Form = OpenRtfDocument(main)
            Dim box As RichTextBox = Field(Of RichTextBox)(doc, "richTextBox1")
            box.Text = "plain bold"
            box.Select(6, 4)
            ' Only "bold", characters 6 to 9, gets the bold serif font; "plain " keeps the box's
            ' default font.
            box.SelectionFont = New Font("DejaVu Serif", 12, FontStyle.Bold)
            ' Four characters selected, then moved onto "bold" (Mono raises SelectionChanged as the start moves).
            box.Select(0, 4)
            box.SelectionStart = 6
            Dim manager As UltraToolbarsManager = Field(Of UltraToolbarsManager)(doc, "ultraToolbarsManager1")
            ' The tools must now describe the font at the selection, the one given to "bold".
            Assert.Equal("DejaVu Serif", CType(manager.Tools("Font"), FontListTool).Text)
            Assert.Equal("12", CType(manager.Tools("Font Size"), ComboBoxTool).Text)
            Assert.True(CType(manager.Tools("Bold"), StateButtonTool).Checked)
            ' The size box on the toolbar shows it too.
            Dim shown = CType(manager.Tools("Font Size").GetType().GetProperty("ShownItem", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(manager.Tools("Font Size")), ToolStripComboBox)
            Assert.Equal("12", shown.Text)
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub RtfDocument_RightClickOnAMisspeltWord_OffersSuggestions_IgnoreAllAndAddToDictionary()
        Dim main As New MainForm()
        Try
            Dim doc As Form = OpenRtfDocument(main)
            Dim box As RichTextBox = Field(Of RichTextBox)(doc, "richTextBox1")
            box.Text = "Speling wrld zorp"
            ' A right-click on the character: the mouse-down records the word under it, then the spelling menu drops down there.
            Dim rightClick = Function(index As Integer) As ToolStripItem()
                                 ' Closing first means the Visible check below proves this click
                                 ' opened the menu.
                                 box.ContextMenuStrip.Close()
                                 ' Two pixels right of and below the character's top-left corner
                                 ' lies inside the character.
                                 Dim at As Point = box.GetPositionFromCharIndex(index) + New Size(2, 2)
                                 Handle(doc, "richTextBox1_MouseDown", box, New MouseEventArgs(MouseButtons.Right, 1, at.X, at.Y, 0))
                                 box.ContextMenuStrip.Show(box, at)
                                 Application.DoEvents()
                                 Assert.True(box.ContextMenuStrip.Visible)
                                 Return box.ContextMenuStrip.Items.Cast(Of ToolStripItem)().ToArray()
                             End Function
            ' Index 1 is in "Speling"; choosing the Spelling suggestion replaces the whole word.
            rightClick(1).Single(Function(i) i.Text = "Spelling").PerformClick()
            Assert.Equal("Spelling wrld zorp", box.Text)
            ' Counted after the replacement added a letter: index 10 is in "wrld" and 15 in
            ' "zorp".
            rightClick(10).Single(Function(i) i.Text = "Ignore All").PerformClick()
            rightClick(15).Single(Function(i) i.Text = "Add to Dictionary").PerformClick()
            ' Neither word is misspelt now: the menu offers no suggestions or dictionary tools for them.
            Assert.Equal({"Cut", "Copy", "Paste"}, rightClick(10).OfType(Of ToolStripMenuItem)().Select(Function(i) i.Text))
            Assert.Equal({"Cut", "Copy", "Paste"}, rightClick(15).OfType(Of ToolStripMenuItem)().Select(Function(i) i.Text))
            box.ContextMenuStrip.Close()
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub RtfDocument_BoldToolFormatsTheSelection_AndSaveFillsTheMainFormsRecentList()
        Dim file As String = Path.Combine(Path.GetTempPath(), "ht055-saved.rtf")
        ' File.Delete does not throw for a missing file, so a leftover from an earlier run goes
        ' and Exists below shows this Save wrote the file.
        IO.File.Delete(file)
        Dim main As New MainForm()
        Try
            main.Show()
            Dim doc As Form = CType(Activator.CreateInstance(PartType("RTFDocumentForm")), Form)
            doc.MdiParent = main
            doc.Show()
            Dim box As RichTextBox = Field(Of RichTextBox)(doc, "richTextBox1")
            box.Text = "format me"
            box.Select(0, 6)
            Dim manager As UltraToolbarsManager = Field(Of UltraToolbarsManager)(doc, "ultraToolbarsManager1")
            ' The state button is checked before its ToolClick handler is invoked, so the handler
            ' sees the checked state a user click would leave.
            CType(manager.Tools("Bold"), StateButtonTool).Checked = True
            Click(doc, "ultraToolbarsManager1_ToolClick", "Bold")
            Assert.True(box.SelectionFont.Bold)

            ' The form is only known by type name, so its public FullFileName field is set through
            ' reflection before Save.
            doc.GetType().GetField("FullFileName").SetValue(doc, file)
            Click(doc, "ultraToolbarsManager1_ToolClick", "Save")
            Assert.True(IO.File.Exists(file))
            Dim mru As ListTool = CType(Field(Of UltraToolbarsManager)(main, "ultraToolbarsManager1").Tools("MRUList"), ListTool)
            ' The saved path must be the first entry of the main form's MRUList.
            Assert.Equal(file, mru.ListToolItems(0).Key)
        Finally
            main.Dispose()
            IO.File.Delete(file)
        End Try
    End Sub

    <Fact>
    Public Sub WhiteBoard_DragDrawsALine_AndSaveWritesTheBitmapAndTheRecentList()
        Dim file As String = Path.Combine(Path.GetTempPath(), "ht055-board.bmp")
        IO.File.Delete(file)
        Dim main As New MainForm()
        Try
            main.Show()
            Dim board As Form = CType(Activator.CreateInstance(PartType("WhiteBoardForm")), Form)
            board.MdiParent = main
            board.Show()
            Application.DoEvents()
            Dim picture As PictureBox = Field(Of PictureBox)(board, "pictureBox1")
            ' Down at (10,10), a move to (60,10) with the left button held, and up there make a
            ' horizontal stroke; pixel (35,10) lies midway on it.
            Handle(board, "PictureBox1_MouseDown", picture, New MouseEventArgs(MouseButtons.Left, 1, 10, 10, 0))
            Handle(board, "PictureBox1_MouseMove", picture, New MouseEventArgs(MouseButtons.Left, 0, 60, 10, 0))
            Handle(board, "PictureBox1_MouseUp", picture, New MouseEventArgs(MouseButtons.Left, 1, 60, 10, 0))
            Dim image As Bitmap = CType(picture.Image, Bitmap)
            ' Compared as ARGB values, so a pixel of any colour but white passes.
            Assert.NotEqual(Color.White.ToArgb(), image.GetPixel(35, 10).ToArgb())

            board.GetType().GetField("FullFileName").SetValue(board, file)
            Click(board, "WhiteBoardUltraToolbarsManager_ToolClick", "Save")
            Assert.True(IO.File.Exists(file))
            Dim mru As ListTool = CType(Field(Of UltraToolbarsManager)(main, "ultraToolbarsManager1").Tools("MRUList"), ListTool)
            Assert.Equal(file, mru.ListToolItems(0).Key)
        Finally
            main.Dispose()
            IO.File.Delete(file)
        End Try
    End Sub

    <Fact>
    Public Sub WhiteBoardSaveWithoutExtension()
        Dim file As String = Path.Combine(Path.GetTempPath(), "ht055-board-noext")
        IO.File.Delete(file)
        Dim main As New MainForm()
        Try
            main.Show()
            Dim board As Form = CType(Activator.CreateInstance(PartType("WhiteBoardForm")), Form)
            board.MdiParent = main
            board.Show()
            Application.DoEvents()
            board.GetType().GetField("FullFileName").SetValue(board, file)
            Click(board, "WhiteBoardUltraToolbarsManager_ToolClick", "Save")
            Assert.True(IO.File.Exists(file))
            ' The name has no extension; the file must still exist under that exact name and the
            ' form's title must end with it.
            Assert.EndsWith("ht055-board-noext", board.Text)
        Finally
            main.Dispose()
            IO.File.Delete(file)
        End Try
    End Sub

    <Fact>
    Public Sub GanttView_LoadsTheProject_ResourcesBoxAddsOwners_DragCombosSetTheChart()
        Dim form As Form = Shown("GanttView")
        Try
            Dim calendar As UltraCalendarInfo = Field(Of UltraCalendarInfo)(form, "ultraCalendarInfo1")
            Assert.Contains(calendar.Tasks.Cast(Of Task)(), Function(t) t.Name = "Requirements")
            Dim resources As UltraCheckEditor = Field(Of UltraCheckEditor)(form, "chkResources")
            ' Checking the box must add owners such as Philips; unchecking it must leave no owner
            ' keyed budgetOwner.
            resources.Checked = True
            Assert.Contains(calendar.Owners.Cast(Of Owner)(), Function(o) o.Name = "Philips")
            resources.Checked = False
            Assert.Empty(calendar.Owners.Cast(Of Owner)().Where(Function(o) o.Key = "budgetOwner"))
            ' The combo's index is cast from a BarDragActions value, and selecting it must set the
            ' chart's allowed drag actions to Move.
            Field(Of UltraComboEditor)(form, "cmbTaskDragOptions").SelectedIndex = CInt(BarDragActions.Move)
            Assert.Equal(BarDragActions.Move, Field(Of UltraGanttView)(form, "ultraGanttView1").TimelineSettings.AllowedDragActions)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub PrintGanttView_LinksTheDocument_LegendComboSetsIt_PreviewButtonOpensThePreview()
        Dim form As Form = Shown("PrintGanttView")
        Dim opened As New List(Of Form)
        ' Every 200 ms the timer records and closes every form but this one, so the modal preview
        ' opened by the button returns; Distinct covers a dialog caught on more than one tick.
        Dim closer As New Timer With {.Interval = 200}
        AddHandler closer.Tick, Sub()
                                    For Each open As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot form).ToList()
                                        opened.Add(open)
                                        open.Close()
                                    Next
                                End Sub
        Try
            Dim document As UltraGanttViewPrintDocument = Field(Of UltraGanttViewPrintDocument)(form, "ultraGanttViewPrintDocument1")
            Assert.Same(Field(Of UltraGanttView)(form, "ultraGanttView1"), document.GanttView)
            Field(Of UltraComboEditor)(form, "cmbShowLegend").Value = ShowLegend.LastPage
            Assert.Equal(ShowLegend.LastPage, document.LegendSettings.ShowLegend)
            closer.Start()
            ' The field is read as Control, which has no PerformClick, so the method is found on
            ' the button's own type.
            Field(Of Control)(form, "btnPrintPreview").GetType().GetMethod("PerformClick").Invoke(Field(Of Control)(form, "btnPrintPreview"), Nothing)
            ' The preview must show the same print document that is linked to the chart.
            Assert.Same(document, opened.OfType(Of UltraPrintPreviewDialog)().Distinct().Single().Document)
        Finally
            closer.Stop()
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub PrintGanttView_ShowsItsSettingsRightOfTheChart()
        Dim form As Form = Shown("PrintGanttView")
        Try
            Dim tabs As Control = Field(Of Control)(form, "ultraTabControl1")
            Dim chart As Control = Field(Of Control)(form, "ultraGanttView1")
            Dim combo As Control = Field(Of Control)(form, "cmbShowLegend")
            Assert.True(tabs.Height > 200 AndAlso chart.Width > 300)
            ' Both rectangles are converted to form client coordinates, so the tabs' left edge can
            ' be compared with the chart's right edge.
            Assert.True(form.RectangleToClient(tabs.RectangleToScreen(tabs.ClientRectangle)).Left >= form.RectangleToClient(chart.RectangleToScreen(chart.ClientRectangle)).Right)
            ' The combo's top-left corner must lie inside the tab control's client area, so the
            ' settings sit in the tabs.
            Assert.True(combo.Visible AndAlso combo.Width > 0 AndAlso tabs.ClientRectangle.Contains(tabs.PointToClient(combo.PointToScreen(Drawing.Point.Empty))))
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub DataBinding_ActivatingAnAppointmentRow_SelectsItsAppointment()
        Dim form As Form = Shown("DataBinding")
        Try
            Dim grid As UltraGrid = Field(Of UltraGrid)(form, "AppointmentGrid")
            Dim calendar As UltraCalendarInfo = Field(Of UltraCalendarInfo)(form, "ultraCalendarInfo1")
            Assert.True(grid.Rows.Count > 25)
            ' Row 25 is activated, so the single selected appointment must be bound to list index
            ' 25.
            grid.ActiveRow = grid.Rows(25)
            Assert.Equal(1, calendar.SelectedAppointments.Count)
            Assert.Equal(25, calendar.SelectedAppointments(0).BindingListIndex)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ErrorDialog_OkClosesWithOk()
        Dim dialog As New ErrorDialogWindow()
        ' ShowDialog blocks, so the timer clicks OK from the message loop after 200 ms and stops
        ' itself first so it clicks only once.
        Dim closer As New Timer With {.Interval = 200}
        AddHandler closer.Tick, Sub()
                                    closer.Stop()
                                    Field(Of Control)(dialog, "btnOk").GetType().GetMethod("PerformClick").Invoke(Field(Of Control)(dialog, "btnOk"), Nothing)
                                End Sub
        Try
            closer.Start()
            Assert.Equal(DialogResult.OK, dialog.ShowDialog())
            ' The error text is read after the dialog has closed and still holds the message.
            Assert.Equal("This cell must have a value.", dialog.txtError.Text)
        Finally
            closer.Stop()
            dialog.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub AppearancePicker_ShowMeEditsTheAppearance_OkHidesIt()
        Dim picker As New AppearancePicker()
        Try
            Dim appearance As New Infragistics.Win.Appearance()
            ' ShowMe must put this appearance in the property grid and end the title with "Row";
            ' after cmdOK_Click the picker must be hidden.
            picker.ShowMe(appearance, "Row")
            Assert.Same(appearance, picker.PropertyGrid.SelectedObject)
            Assert.EndsWith("Row", picker.Text)
            Handle(picker, "cmdOK_Click", picker, EventArgs.Empty)
            Assert.False(picker.Visible)
        Finally
            picker.Close()
        End Try
    End Sub

    <Fact>
    Public Sub MenuControl_LoadsTheTree_AndTheStyleComboSetsTheToolbarStyle()
        Dim previous As String = Environment.CurrentDirectory
        Dim host As Form = Nothing
        Try
            ' The current directory is set to the exe folder while the control loads and is
            ' restored in Finally, so other tests keep their own directory.
            Environment.CurrentDirectory = LauncherTests.ExeFolder()
            host = Launcher.ShowPiece(GetType(MenuControl), Nothing)
            Application.DoEvents()
            ' The control shown by ShowPiece is read back as the host form's first child.
            Dim menu As MenuControl = CType(host.Controls(0), MenuControl)
            Dim tree As Infragistics.Win.UltraWinTree.UltraTree = Field(Of Infragistics.Win.UltraWinTree.UltraTree)(menu, "ultraTree1")
            Assert.Equal("World Flags", tree.Nodes(0).Text)
            Assert.Equal(5, tree.Nodes(0).Nodes.Count)
            Dim manager As UltraToolbarsManager = Field(Of UltraToolbarsManager)(menu, "ultraToolbarsManager1")
            Dim styles As ComboBoxTool = CType(manager.Tools("cmbOfficeStyle"), ComboBoxTool)
            ' Index 2 of the style combo must map to Office2007; the value-changed handler is
            ' invoked through Handle after the index changes.
            styles.SelectedIndex = 2
            Handle(menu, "UltraToolbarsManager1ToolValueChanged", manager, New ToolEventArgs(styles))
            Assert.Equal(ToolbarStyle.Office2007, manager.Style)
        Finally
            If host IsNot Nothing Then host.Close()
            Environment.CurrentDirectory = previous
        End Try
    End Sub

    <Fact>
    Public Sub TrackBarWithLabel_ShowsItsValue_AndRaisesValueChanged()
        Dim bar As New TrackBarWithLabel()
        Dim host As New Form()
        Dim raised As Object = Nothing
        ' The handler keeps the sender, so the test checks the event comes from the bar itself.
        AddHandler bar.ValueChanged, Sub(sender, e) raised = sender
        Try
            host.Controls.Add(bar)
            host.Show()
            ' MaxValue is set before Value, so 42 falls within the bar's range when it is
            ' assigned.
            bar.MaxValue = 100
            bar.Value = 42
            Assert.Equal("42", Field(Of Control)(bar, "lblValue").Text)
            Assert.Same(bar, raised)
        Finally
            host.Close()
        End Try
    End Sub

End Class
