Imports System.ComponentModel
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTree

Public Class Form1

    Dim mvarDataSet As New System.Data.DataSet
    Dim mvarDataHelper As New DataHelper("Flights.mdb")

    ''' <summary>
    ''' The relation is self-referencing: parent EmployeeID, child SupervisorID on the same table.
    ''' Passing False creates no constraints, so a SupervisorID with no matching EmployeeID does not
    ''' throw when the relation is added.
    ''' </summary>
    Private Sub InitializeDataSet()
        ' add the Employees table
        mvarDataSet.Tables.Add(mvarDataHelper.GetTable("Employees"))

        ' create the EmployeeID-SupervisorID relational link
        mvarDataSet.Relations.Add( _
            "Employees", _
            mvarDataSet.Tables("Employees").Columns("EmployeeID"), _
            mvarDataSet.Tables("Employees").Columns("SupervisorID"), _
            False)
    End Sub

    Private Sub InitializeUI()

        ' Create item for each member of the ViewStyle enumeration
        For Each style As ViewStyle In [Enum].GetValues(GetType(ViewStyle))
            ' DataValue holds the enum value itself, not its name, because
            ' optViewStyle_ValueChanged casts DataValue back to ViewStyle.
            optViewStyle.Items.Add(style, style.ToString)
        Next

        ' set the default ViewStyle value
        optViewStyle.CheckedIndex = 2

        ' Display expansion indicators all the time
        ultraTree1.Override.ShowExpansionIndicator = ShowExpansionIndicator.Always

    End Sub

    Private Sub ultraTree1_ColumnSetGenerated(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.ColumnSetGeneratedEventArgs) Handles ultraTree1.ColumnSetGenerated

        ' Column lookups are by name and must match the Employees table column names exactly. The
        ' two ID columns only drive the relation and are not shown.
        e.ColumnSet.Columns("EmployeeID").Visible = False
        e.ColumnSet.Columns("SupervisorID").Visible = False

        ' Format the salary data
        e.ColumnSet.Columns("Salary").Format = "c"

        ' Format the date values
        e.ColumnSet.Columns("Start Date").Format = _
            Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern

        ' Center the text in the Status column
        e.ColumnSet.Columns("Status").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

        ' Set the NodeTextcolumn
        e.ColumnSet.NodeTextColumn = e.ColumnSet.Columns("Last Name")

    End Sub

    Private Sub ultraTree1_BeforeDataNodesCollectionPopulated(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.BeforeDataNodesCollectionPopulatedEventArgs) Handles ultraTree1.BeforeDataNodesCollectionPopulated

    End Sub

    Private Sub ultraTree1_AfterDataNodesCollectionPopulated(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.AfterDataNodesCollectionPopulatedEventArgs) Handles ultraTree1.AfterDataNodesCollectionPopulated
        ' When the DataNodes are first created and populated, the column display widths are initialized.
        ' After Populating the tree's nodes it is possible to automatically adjust each column's width to
        ' correspond to the widest data item for that column. This is easily accomplished by using the 
        ' column's PerformAutofit method. Note that performing an Autofit is potentially an expensive 
        ' operation and should be done only when necessary, not on every data change because the column 
        ' may already be large enough to acommodate new data.

        ' Iterate the collection of band columns.
        Dim c As Infragistics.Win.UltraWinTree.TreeColumnsCollection.UltraTreeNodeColumnEnumerator = _
            e.Nodes.ColumnSetResolved.Columns.GetEnumerator

        ' For each available band column call it's PerformAutoResize method
        While c.MoveNext
            ' This runs each time any nodes collection is populated, so every column is resized
            ' again for each populated level.
            c.Current.PerformAutoResize()
        End While

    End Sub

    ''' <summary>
    ''' Binding the whole table puts every row at root level, and the self-relation also nests each
    ''' employee under its supervisor. Hiding root rows that have a SupervisorID leaves only the top
    ''' of the hierarchy at root, so each employee appears once.
    ''' </summary>
    Private Sub ultraTree1_InitializeDataNode(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.InitializeDataNodeEventArgs) Handles ultraTree1.InitializeDataNode
        ' If this is a node corresponding to the president hide the node, since it will be visible as 
        ' a band node under the element or classification band
        If e.Node.Parent Is Nothing AndAlso _
            e.Node.Cells("SupervisorID").Value IsNot DBNull.Value Then
            e.Node.Visible = False
        Else
            ' Adjust the node spacing only when the node's parent node changes. 
            If e.Node.Nodes.Count > 0 AndAlso e.Node.Parent IsNot Nothing Then
                ' Only nodes that have a parent and their own children get the extra gap of 5,
                ' which separates each supervisor's group from the rows above it.
                e.Node.Override.NodeSpacingBefore = 5
            End If

            ' For root-level nodes, make sure the node is expanded, so that the underlying bands will be visible
            If e.Node.Parent Is Nothing Then
                ' Root nodes start expanded so the first level under each root is visible without
                ' a click.
                e.Node.Expanded = True
            End If
        End If
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Call Inizialize component to initialize DataSet object 
        ' In this case, the DataSet contains one DataTable
        ' with employee information including a recursive relationship 
        ' between an employee and his/her manager.
        ' InititilizeUI is used to initialize UI Elements.

        '''' TAKE WITH A GRAIN OF SALT:
        '''' The following is for 100% Style Manager compatibility
        '''' If not required for your project, you may omit this step and
        '''' Infragistics would recommend setting the style name, instead
        Dim Library As GetStyleLibrary = New GetStyleLibrary
        Infragistics.Win.AppStyling.StyleManager.Load(Library.GetIsl)
        '''' END OPTIONAL STEP


        ' Initialize the Dataset
        InitializeDataSet()

        ' InitializeUI
        InitializeUI()

        ' Must run after InitializeDataSet, because the table and relation have to exist when
        ' binding builds the column set and fires ColumnSetGenerated and InitializeDataNode.
        Me.ultraTree1.SetDataBinding(mvarDataSet, "Employees")
    End Sub


    Private Sub optBindTo_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim optBindTo As Infragistics.Win.UltraWinEditors.UltraOptionSet = CType(sender, Infragistics.Win.UltraWinEditors.UltraOptionSet)

        Select Case optBindTo.CheckedItem.DataValue.ToString
            Case "DataSet"
                Me.ultraTree1.SetDataBinding(mvarDataSet, Nothing)
            Case "Customers", "Invoices", "InvoiceDetails", "Products"
                Me.ultraTree1.SetDataBinding(mvarDataSet, optBindTo.CheckedItem.DataValue.ToString)
        End Select

    End Sub


    Private Sub chkAlwaysShowBandNodes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim chkAlwaysShowBandNodes As UltraWinEditors.UltraCheckEditor = CType(sender, UltraWinEditors.UltraCheckEditor)

        If chkAlwaysShowBandNodes.Checked Then
            Me.ultraTree1.ColumnSettings.ShowBandNodes = ShowBandNodes.Always
        Else
            Me.ultraTree1.ColumnSettings.ShowBandNodes = ShowBandNodes.Hide
        End If
    End Sub

    Private Sub chkAutoFitColumns_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAutoFitColumns.CheckedChanged

        Dim chkAutoFitColumns As UltraWinEditors.UltraCheckEditor = CType(sender, UltraWinEditors.UltraCheckEditor)
        If chkAutoFitColumns.Checked Then
            Me.ultraTree1.ColumnSettings.AutoFitColumns = AutoFitColumns.All
        Else
            Me.ultraTree1.ColumnSettings.AutoFitColumns = AutoFitColumns.None
        End If

        ' if auto-fit is enabled and the view style is not cross-tab, ask the user if 
        ' they want to switch to cross-tab now that auto-fit is on, so they can see it take effect.
        '
        If ultraTree1.ColumnSettings.AutoFitColumns = AutoFitColumns.All _
           And ultraTree1.ViewStyle <> ViewStyle.CrossTabView Then

            If MessageBox.Show(Me, My.Resources.AutoFitMessage, My.Resources.AutoFitTitle, _
                               MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                ' Setting Value raises optViewStyle_ValueChanged. It sets only CrossTabView, so
                ' that handler's prompt is skipped and the two prompts cannot call each other in a
                ' loop.
                Me.optViewStyle.Value = ViewStyle.CrossTabView
            End If
        End If
    End Sub

    Private Sub optViewStyle_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optViewStyle.ValueChanged

        Dim optViewStyle As UltraWinEditors.UltraOptionSet = CType(sender, UltraWinEditors.UltraOptionSet)
        Me.ultraTree1.ViewStyle = CType(optViewStyle.CheckedItem.DataValue, ViewStyle)
        If Me.chkAutoFitColumns.Checked And ultraTree1.ViewStyle <> ViewStyle.CrossTabView Then

            ' Turn off auto-fit columns if it's on
            If MessageBox.Show(Me, My.Resources.AutoFitDisableMessage, My.Resources.AutoFitDisableTitle, _
                   MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                ' Unchecking raises chkAutoFitColumns_CheckedChanged. AutoFitColumns becomes None
                ' there, so its prompt is skipped.
                Me.chkAutoFitColumns.Checked = False
            End If
        End If
    End Sub

    Private Sub BtnPrintPreview_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrintPreview.Click

        ' This method displays the content of the tree control as it would
        ' appear when printed out

        ' Variables
        ' * ultraTreePrintDocument - Handles the printing of the tree
        ' * ultraPrintPreviewDialog - Handles displaying the tree as it would
        '                             appear when printed out on the screen

        Using ultraTreePrintDocument As UltraTreePrintDocument = New UltraTreePrintDocument

            ' Set the tree control you want printed
            ultraTreePrintDocument.Tree = ultraTree1

            ' The dialog is nested inside the document's Using block, so it is disposed first and
            ' the document stays valid while the preview is open.
            Using ultraPrintPreviewDialog As Infragistics.Win.Printing.UltraPrintPreviewDialog = New Infragistics.Win.Printing.UltraPrintPreviewDialog

                ' Set the thing you want previewed in the UltraPrintPreviewDialog
                ultraPrintPreviewDialog.Document = ultraTreePrintDocument

                ' ShowDialog is modal. Both objects are disposed only after the user closes the
                ' preview.
                ultraPrintPreviewDialog.ShowDialog()
            End Using
        End Using

    End Sub

End Class
