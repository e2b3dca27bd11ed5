' Tests the recursive employee tree's nodes, generated columns, view style options, auto-fit check
' box and print preview. All tests but the last build the form through LoadedForm; the last runs
' the real Load. Tests that open a modal window start a WinForms Timer first. Its Tick runs inside
' the modal loop, inspects or answers the window and closes it, so the blocking call returns and
' the test can assert what the Tick captured. Each test closes the form in Finally, and the timer
' tests stop their timer there too.
Imports System.Reflection
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTree
Imports UltraTree_Recursive_DataBinding_VB
Imports Xunit

' The form's Load reads Flights.mdb's Employees from the data file that App.config's
' FlightsDataFile names (Mono has no OleDb). The other tests put an Employees table of the same
' shape, related to itself as InitializeDataSet relates it, into the form's data set and run the
' rest of Load: InitializeUI and the tree's binding.
Public Class Form1Tests

    ''' <summary>
    ''' Covers private and public instance members, so the reflection calls below reach the form's
    ''' non-public field, InitializeUI and the click handler.
    ''' </summary>
    Private Const Instance As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public

    ''' <summary>
    ''' The four rows form three levels: 1 has no supervisor, 2 and 4 report to 1, and 3 reports to
    ''' 2.
    ''' </summary>
    Private Shared Function LoadedForm() As Form1
        Dim form As New Form1()
        Dim data = DirectCast(GetType(Form1).GetField("mvarDataSet", Instance).GetValue(form), DataSet)
        Dim employees = data.Tables.Add("Employees")
        employees.Columns.Add("EmployeeID", GetType(Integer))
        employees.Columns.Add("SupervisorID", GetType(Integer))
        employees.Columns.Add("First Name", GetType(String))
        employees.Columns.Add("Last Name", GetType(String))
        employees.Columns.Add("Salary", GetType(Decimal))
        employees.Columns.Add("Start Date", GetType(DateTime))
        employees.Columns.Add("Status", GetType(String))
        employees.Rows.Add(1, DBNull.Value, "Ada", "Boss", 200000D, New DateTime(2001, 1, 1), "Full")
        employees.Rows.Add(2, 1, "Ben", "Middle", 90000D, New DateTime(2005, 2, 1), "Full")
        employees.Rows.Add(3, 2, "Cy", "Lower", 50000D, New DateTime(2010, 3, 1), "Part")
        employees.Rows.Add(4, 1, "Di", "Side", 60000D, New DateTime(2011, 4, 1), "Full")
        ' The relation runs from EmployeeID to each row's SupervisorID. False adds no unique or
        ' foreign-key constraint to the table.
        data.Relations.Add("Employees", employees.Columns("EmployeeID"), employees.Columns("SupervisorID"), False)
        ' InitializeUI is invoked before SetDataBinding, in the order the comment above gives for
        ' Load.
        GetType(Form1).GetMethod("InitializeUI", Instance).Invoke(form, Nothing)
        form.ultraTree1.SetDataBinding(data, "Employees")
        Return form
    End Function

    <Fact>
    Public Sub Binding_ShowsTheBossAtTheRoot_WithTheStaffBelowTheirSupervisors()
        Dim form = LoadedForm()
        Try
            Dim roots = form.ultraTree1.Nodes
            ' The root collection can hold hidden nodes, so only visible ones count. Exactly one
            ' must show, the row with no supervisor.
            Dim shown = roots.Where(Function(n) n.Visible).ToArray()
            Assert.Single(shown)
            Assert.Equal("Boss", shown(0).Cells("Last Name").Value)
            Assert.True(shown(0).Expanded)
            ' Children follow the relation: rows 2 and 4 under row 1 in row order, then row 3
            ' under row 2.
            Assert.Equal({"Middle", "Side"}, shown(0).Nodes.Select(Function(n) CStr(n.Cells("Last Name").Value)).ToArray())
            Assert.Equal("Lower", shown(0).Nodes(0).Nodes(0).Cells("Last Name").Value)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub GeneratedColumns_HideTheIdsAndFormatTheValues()
        Dim form = LoadedForm()
        Try
            ' ColumnSetResolved is the column set in effect for the root nodes, which here is the
            ' set the binding generated.
            Dim columns = form.ultraTree1.Nodes.ColumnSetResolved
            Assert.False(columns.Columns("EmployeeID").Visible)
            Assert.False(columns.Columns("SupervisorID").Visible)
            ' "c" is the standard .NET currency format string.
            Assert.Equal("c", columns.Columns("Salary").Format)
            Assert.Equal(HAlign.Center, columns.Columns("Status").CellAppearance.TextHAlign)
            ' Same checks object identity: the node text column must be this set's own Last Name
            ' column.
            Assert.Same(columns.Columns("Last Name"), columns.NodeTextColumn)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ViewStyleOptions_SetTheTreesViewStyle()
        Dim form = LoadedForm()
        Try
            Assert.Equal(CType(2, ViewStyle), form.ultraTree1.ViewStyle)
            form.optViewStyle.Value = ViewStyle.FreeForm
            Assert.Equal(ViewStyle.FreeForm, form.ultraTree1.ViewStyle)
            ' Switching to FreeForm also expects expansion indicators to show on all nodes.
            Assert.Equal(ShowExpansionIndicator.Always, form.ultraTree1.Override.ShowExpansionIndicator)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub AutoFitCheckBox_InCrossTabView_FitsTheColumnsWithoutAsking()
        Dim form = LoadedForm()
        Try
            ' The view is switched to cross-tab first, so checking the box applies auto-fit with
            ' no dialog, and unchecking it must set auto-fit back to None.
            form.optViewStyle.Value = ViewStyle.CrossTabView
            form.chkAutoFitColumns.Checked = True
            Assert.Equal(AutoFitColumns.All, form.ultraTree1.ColumnSettings.AutoFitColumns)
            form.chkAutoFitColumns.Checked = False
            Assert.Equal(AutoFitColumns.None, form.ultraTree1.ColumnSettings.AutoFitColumns)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub AutoFitCheckBox_OutsideCrossTab_OffersTheCrossTabView()
        Dim form = LoadedForm()
        Dim answered As String = Nothing
        ' A WinForms timer ticks on the UI thread, including inside the message loop of the modal
        ' box raised by the check box.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   ' Any open form other than the test form is taken to be the
                                   ' question box.
                                   Dim box = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f IsNot form)
                                   If box IsNot Nothing Then
                                       timer.Stop()
                                       ' The caption is kept so the test can check which question
                                       ' was asked.
                                       answered = box.Text
                                       ' Yes: switch to the cross-tab view.
                                       box.DialogResult = DialogResult.Yes
                                   End If
                               End Sub
        Try
            timer.Start()
            ' Blocks until a tick answers the box. After that, the Yes answer must have switched
            ' to cross-tab and applied auto-fit.
            form.chkAutoFitColumns.Checked = True
            Assert.Equal("Auto-fit Columns", answered)
            Assert.Equal(ViewStyle.CrossTabView, form.ultraTree1.ViewStyle)
            Assert.Equal(AutoFitColumns.All, form.ultraTree1.ColumnSettings.AutoFitColumns)
        Finally
            timer.Stop()
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub PrintPreviewButton_PreviewsTheTree()
        Dim form = LoadedForm()
        Dim preview As Infragistics.Win.Printing.UltraPrintPreviewDialog = Nothing
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   ' Each tick closes every extra open form and keeps the first
                                   ' print preview dialog for the asserts. ToList copies the list
                                   ' first, because closing a form inside the loop changes
                                   ' Application.OpenForms.
                                   For Each open In Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot form).ToList()
                                       If preview Is Nothing Then preview = TryCast(open, Infragistics.Win.Printing.UltraPrintPreviewDialog)
                                       open.Close()
                                   Next
                               End Sub
        Try
            timer.Start()
            ' Invokes the click handler by reflection with the button as sender. It returns once a
            ' tick has closed the modal preview.
            GetType(Form1).GetMethod("BtnPrintPreview_Click", Instance).Invoke(form, {form.btnPrintPreview, EventArgs.Empty})
            Assert.NotNull(preview)
            ' The preview's document must be a tree print document for this very tree.
            Assert.Same(form.ultraTree1, DirectCast(preview.Document, UltraTreePrintDocument).Tree)
        Finally
            timer.Stop()
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub PrintPreview_PrintsTheShownNodesIndentedUnderTheirParents()
        Dim form = LoadedForm()
        Dim label As String = Nothing
        Dim inkedAt As Func(Of Integer, Integer, Boolean) = Nothing
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   ' Waits until the preview is visible, then stops the timer so
                                   ' the page is captured only once.
                                   Dim preview = Application.OpenForms.OfType(Of Infragistics.Win.Printing.UltraPrintPreviewDialog)().FirstOrDefault()
                                   If preview Is Nothing OrElse Not preview.Visible Then Return
                                   timer.Stop()
                                   ' The last label in the preview's tool strip holds the page
                                   ' count text.
                                   label = preview.Controls.OfType(Of ToolStrip)().Single().Items.OfType(Of ToolStripLabel)().Last().Text
                                   ' Copies the page image into a new Bitmap, so it can still be
                                   ' read after the preview closes.
                                   Dim page = New Bitmap(preview.Controls.OfType(Of Panel)().Single().Controls.OfType(Of PictureBox)().Single().Image)
                                   ' inkedAt reports whether any pixel in the 15 by 12 block whose
                                   ' top-left corner is (x, y) is darker than half brightness.
                                   inkedAt = Function(x, y) Enumerable.Range(x, 15).Any(Function(px) Enumerable.Range(y, 12).Any(Function(py) page.GetPixel(px, py).GetBrightness() < 0.5F))
                                   preview.Close()
                               End Sub
        Try
            timer.Start()
            GetType(Form1).GetMethod("BtnPrintPreview_Click", Instance).Invoke(form, {form.btnPrintPreview, EventArgs.Empty})
            Assert.Equal("Page 1 of 1", label)
            ' "Boss" at the top margin; "Middle" on the next line, indented, not at the margin.
            Dim lineHeight = New Font(FontFamily.GenericSansSerif, 9.0F).Height + 2
            Assert.True(inkedAt(100, 101))
            ' On the next line there must be no ink at the margin's x, but ink 20 pixels further
            ' right; that gap is the child's indentation.
            Assert.False(inkedAt(100, 101 + lineHeight))
            Assert.True(inkedAt(120, 101 + lineHeight))
        Finally
            timer.Stop()
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Load_ShowsTheEmployeesOfTheDataFileUnderTheirSupervisors()
        Dim form As New Form1()
        Try
            form.Show()
            ' This runs the real Load, so the names come from the data file rather than from
            ' LoadedForm's rows.
            Application.DoEvents()
            Dim shown = form.ultraTree1.Nodes.Where(Function(n) n.Visible).ToArray()
            Assert.Equal("Morgan", shown.Single().Cells("Last Name").Value)
            Assert.Equal({"Carter", "Diaz"}, shown(0).Nodes.Select(Function(n) CStr(n.Cells("Last Name").Value)).ToArray())
            ' Each node shows its NodeTextColumn, Last Name.
            Assert.Equal({"Carter", "Diaz"}, shown(0).Nodes.Select(Function(n) n.Text).ToArray())
        Finally
            form.Close()
        End Try
    End Sub

End Class
