Public Class Form1

    '=====================================================================
    ' The ResourceManager for the project's localizable resources.
    '=====================================================================
    Private rm As Resources.ResourceManager = My.Resources.ResourceManager

    Private dataHelper As New DataHelper("NWind.mdb")

    Private dataSet As New DataSet

    '=====================================================================
    ' Form routines.
    '=====================================================================

    ' =====================================================================================================================
    ' *** BaseUI Static methods and classes for runtime stylization of Infragistics applications
    ' *** This method creates a tree structure based on item data that
    ' *** does not exist on the base win forms tree.
    ' *** There is no need to make data base calls because this is all
    ' *** faked. The data in the tree is static. 
    ' =====================================================================================================================
    Private Sub PopulateDisplayTree()
        Dim parentNodeNode As Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim childNode As Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim nodeText As String
        Dim i, j, k As Integer

        ' Builds 10 roots with 10 children each and 10 grandchildren under each child: 10 + 100 +
        ' 1000 = 1,110 nodes. The grandchild for i=2, j=5, k=7 gets the text of "GrandchildNode"
        ' followed by " 2,5,7". A missing resource key gives Nothing, which & joins as an empty
        ' string.
        For i = 1 To 10
            ' Add a root to the tree. In a UltraTree, rootnodes must
            ' be added to the Nodes collection.
            nodeText = rm.GetString("RootNode") & " " & i
            parentNodeNode = UltraTree1.Nodes.Add(nodeText)

            For j = 1 To 10
                ' Add a child to the current node
                nodeText = rm.GetString("ChildNode") & " " & i & "," & j
                childNode = parentNodeNode.Nodes.Add(nodeText)

                For k = 1 To 10
                    ' Add a child to the current node
                    nodeText = rm.GetString("GrandchildNode") & " " & i & "," & j & "," & k
                    childNode.Nodes.Add(nodeText)
                Next
            Next
        Next
    End Sub

    ' =====================================================================================================================
    ' *** BaseUI Static methods and classes for runtime stylization of Infragistics applications
    ' *** This method create data which is then bound to appropriate
    ' *** components in order to illustrate THEMEABLE visual elements within them.
    ' =====================================================================================================================
    Private Sub InitializeControls()
        ' Misc ultracomboEditor
        '
        Me.UltraComboEditor1.Items.Add(rm.GetString("Value1"))
        Me.UltraComboEditor1.Items.Add(rm.GetString("Value2"))
        Me.UltraComboEditor1.Items.Add(rm.GetString("Value3"))
        Me.UltraComboEditor1.Items.Add(rm.GetString("Value4"))
        Me.UltraComboEditor1.Items.Add(rm.GetString("Value5"))

        '
        ' Setup the ULtra Grid

        '  Since the data set we're going to use only consists of the Employees
        ' table, we can copy the table directly into the dataset. If we were adding
        ' another table to an existing dataset, we would just use the Add method
        ' of the Tables collection of the Dataset object.
        '
        Me.dataSet.Tables.Add(Me.dataHelper.GetTable("Employees"))

        ' Tables("Employees") returns Nothing if the table from GetTable has a different name.
        Me.UltraGrid1.DataSource = Me.dataSet.Tables("Employees")

        Me.UltraCalendarInfo1.Owners.Add("Charlie")
        Me.UltraCalendarInfo1.Owners.Add("Jamie")
        ' Hiding the unassigned owner leaves only the two named owners on screen.
        Me.UltraCalendarInfo1.Owners.UnassignedOwner.Visible = False

        '
        ' Setup the Timeline view
        '
        Me.UltraTimelineView1.CalendarInfo = Me.UltraCalendarInfo1
        Dim timeInterval As New Infragistics.Win.UltraWinSchedule.TimeInterval(15, Infragistics.Win.UltraWinSchedule.TimeIntervalUnits.Minutes)
        Dim dateInterval As New Infragistics.Win.UltraWinSchedule.DateInterval(1, Infragistics.Win.UltraWinSchedule.DateIntervalUnits.Days)
        Me.UltraTimelineView1.PrimaryInterval = timeInterval

        timeInterval.LabelText = rm.GetString("TimeIntervalText")

        Me.UltraTimelineView1.AdditionalIntervals.Add(dateInterval)

        dateInterval.LabelText = rm.GetString("DayIntervalText")
        ' This replaces the designer's ColumnWidth of 0.
        Me.UltraTimelineView1.ColumnWidth = 60

        PopulateDisplayTree()

        ' Populate Option set control
        Me.UltraOptionSet1.Items.Add(rm.GetString("Value1"))
        ' These reuse the first three resource keys of the combo editor.
        Me.UltraOptionSet1.Items.Add(rm.GetString("Value2"))
        Me.UltraOptionSet1.Items.Add(rm.GetString("Value3"))
    End Sub

    ' *** Initialize stylizing information
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The ISL content is returned by the GetStyleLibrary class.
        Dim isl = New GetStyleLibrary()

        ' Load a theme using .ISL content
        '
        Infragistics.Win.AppStyling.StyleManager.Load(isl.GetIsl())

        InitializeControls()

        ' Make sure the checkbox is appropriately set so that it 
        ' look and feels synchronized with application state
        ' 
        Me.UltraCheckEditor1.Checked = True
    End Sub

    ' ***********************************************************
    ' *** Not REQUIRED, just coded as DEMO Overrides to 
    ' *** illustrated removal of theme or change of theme
    ' ***********************************************************
    Private Sub UltraCheckEditor1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraCheckEditor1.CheckedChanged
        ' CType throws if the handler is wired to a sender that is not an UltraCheckEditor.
        Dim checkbox As Infragistics.Win.UltraWinEditors.UltraCheckEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraCheckEditor)

        ' Setting Checked to True in Form1_Load raises this handler, because the designer leaves
        ' the box unchecked. So at start-up the library from GetStyleLibrary is replaced by the
        ' file loaded here.
        If (checkbox.Checked = True) Then
            ' The path is one folder above the executable's folder, and the file is read again
            ' from disk each time the box is checked.
            Dim isl As String = System.Windows.Forms.Application.StartupPath + "\..\Office2010Blue.isl"

            ' Load a theme using .ISL content
            '
            Infragistics.Win.AppStyling.StyleManager.Load(isl)
        Else
            ' Reset drops the loaded style library, so every control goes back to its default look
            ' until the box is checked again.
            Infragistics.Win.AppStyling.StyleManager.Reset()
        End If

    End Sub

End Class
