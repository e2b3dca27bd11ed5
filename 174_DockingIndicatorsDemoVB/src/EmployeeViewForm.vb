' Builds an employee browser that reads an XML employee table once on load and shows it in three
' synchronized views: an explorer bar grouped by position, a reporting-hierarchy tree and a flat
' name list. The table loaded by LoadData is the shared state the Init methods and
' ShowEmployeeDetails read, so it must load before any view is built. Any selection or check in
' one view routes through UpdateSelectedEmployee, which aligns the other two views and refills the
' details data source. Theme changes re-run the appearance routines so the trees and the indicator
' image follow the explorer bar's resolved colors.
Imports System.Drawing.Imaging

Public Class EmployeeViewForm

    ' entry point for the application
    <STAThread()> _
    Public Shared Sub Main()
        Application.Run(My.Forms.EmployeeViewForm)
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub

    ' handles the loading of this form
    Private Sub EmployeeViewForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim styleLib As New GetStyleLibrary
        ' The style library is loaded before any view is built, so the colors resolved later in
        ' InitExplorerBarAppearance and InitTreeAppearance reflect it.
        Infragistics.Win.AppStyling.StyleManager.Load(styleLib.GetIsl)

        ' When the XML file is missing, LoadData returns False and the views stay empty. Only the
        ' theme handler is still attached.
        If LoadData() = True Then
            InitExplorerBar()
            InitHierarchyTree()
            InitListTree()

            ultraExplorerBar1.Select()
            ultraExplorerBar1.ActiveItem = Me.FirstItemInExplorerBar
        End If

        AddHandler Infragistics.Win.XPThemes.ThemeChanged, AddressOf OnXPThemesChanged
    End Sub

#Region "Window Event Handlers"

    ' handles the item check state change in our explorer bar
    Private Sub OnUltraExplorerBarItemCheckStateChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles ultraExplorerBar1.ItemCheckStateChanged

        ' Items losing their check also raise this event. Only the newly checked item drives the
        ' update.
        If e.Item.Checked Then
            UpdateSelectedEmployee(e.Item.Key)
            e.Item.EnsureItemInView()
        End If
    End Sub

    ' handles the item select of one of our trees
    Private Sub OnUltraTreeAfterSelect(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.SelectEventArgs) Handles ultraTreeList.AfterSelect, ultraTreeHierarchy.AfterSelect

        If e.NewSelections.Count > 0 Then
            UpdateSelectedEmployee(e.NewSelections(0).Key)
        End If
    End Sub

    ' handles the use of the themes in the environment
    Private Sub OnXPThemesChanged(ByVal sender As Object, ByVal e As EventArgs)
        InitExplorerBarAppearance()
        InitTreeAppearance(ultraTreeHierarchy)
        InitTreeAppearance(ultraTreeList)
    End Sub

#End Region 'Window Event Handlers

#Region "Properties"

    ' returns the first visible item in our explorer bar
    Private ReadOnly Property FirstItemInExplorerBar() As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Get
            ' loop through items returning first one that is visible
            For Each group As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup In ultraExplorerBar1.Groups
                ' Groups are searched in order, and within each group the items are searched in
                ' order. The result is Nothing when no visible group has a visible item, which
                ' InitExplorerBarAppearance checks before use.
                If group.Visible Then
                    For Each item As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem In group.Items
                        If item.Visible Then
                            Return item
                        End If
                    Next item
                End If
            Next group

            Return Nothing
        End Get
    End Property

#End Region 'Properties

#Region "Methods"

#Region "Methods : Initialization"

    ' initializes our explorer bar widget with the group and items needed
    Private Sub InitExplorerBar()

        Dim row As DataRow

        For Each row In employeeTable.Rows
            ' Groups are looked up by the row's positionID as key. Rows whose position has no
            ' matching group are skipped rather than added.
            Dim group As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = ultraExplorerBar1.Groups(row.Item("positionID").ToString)

            If group Is Nothing = False Then
                group.Items.Add(row.Item("id").ToString, row.Item("name").ToString)
            End If
        Next

        InitExplorerBarAppearance()
    End Sub

    ' initializes the explorerbar widget's image
    Private Sub InitExplorerBarAppearance()
        ' The image path is relative to the executable's folder. If the file is absent, the
        ' checked appearance keeps whatever image it already has.
        Dim selectionIndicatorImage As String = System.IO.Path.GetDirectoryName(Application.ExecutablePath) & "\..\Images\selectionIndicator.bmp"

        If System.IO.File.Exists(selectionIndicatorImage) AndAlso Me.FirstItemInExplorerBar IsNot Nothing Then

            Dim selectedImage As Bitmap
            ' The pixels are copied into a new Bitmap so the disposed file image releases its hold
            ' on the file.
            Using fileImage = Bitmap.FromFile(selectionIndicatorImage)
                selectedImage = New Bitmap(fileImage)
            End Using
            Dim remaping = New ColorMap()
            remaping.OldColor = Color.Black

            Dim appData = New Infragistics.Win.AppearanceData()
            Dim requestedProps = Infragistics.Win.AppearancePropFlags.BackColor
            ' The first visible item's resolved back color becomes the color that black pixels in
            ' the indicator are remapped to.
            Me.FirstItemInExplorerBar.ResolveAppearance(appData, requestedProps, False, True, False, True)

            remaping.NewColor = appData.BackColor
            Dim Attributes = New ImageAttributes()
            Attributes.SetRemapTable(New ColorMap() {remaping})
            Dim g = Graphics.FromImage(selectedImage)
            Try
                ' The bitmap is drawn onto itself through the remap table, recoloring it in place.
                g.DrawImage(selectedImage, New Rectangle(Point.Empty, selectedImage.Size), 0, 0,
                        selectedImage.Width, selectedImage.Height, GraphicsUnit.Pixel, Attributes)
            Finally
                g.Dispose()
            End Try

            ' The old image is disposed only after the replacement is assigned, so the control
            ' never points at a disposed image.
            Dim previousImage = TryCast(ultraExplorerBar1.ItemSettings.AppearancesSmall.CheckedAppearance.Image, Image)
            ultraExplorerBar1.ItemSettings.AppearancesSmall.CheckedAppearance.Image = selectedImage
            If previousImage IsNot Nothing Then previousImage.Dispose()
        End If
    End Sub

    ' initializes our hierarchy tree widget
    Private Sub InitHierarchyTree()
        Dim row As DataRow

        ' The row index i is used as a candidate manager id. Rows with reportsTo = i attach under
        ' the node keyed i, or at the root if no such node exists yet. For example, id 1 with
        ' reportsTo 0 becomes a root node, and then id 2 with reportsTo 1 nests under it when i =
        ' 1. A parent must therefore be added in an earlier iteration than its children.
        For i As Integer = 0 To employeeTable.Rows.Count - 1
            Dim filter As String = String.Format("reportsTo = {0}", i.ToString)

            For Each row In employeeTable.Select(filter)
                Dim parent As Infragistics.Win.UltraWinTree.UltraTreeNode = ultraTreeHierarchy.GetNodeByKey(i.ToString)
                Dim node As New Infragistics.Win.UltraWinTree.UltraTreeNode(row.Item("id").ToString, row.Item("name").ToString)

                If parent Is Nothing Then
                    ultraTreeHierarchy.Nodes.Add(node)
                Else
                    parent.Nodes.Add(node)
                End If
            Next
        Next

        ultraTreeHierarchy.ExpandAll()
        ultraTreeHierarchy.ActiveNode = ultraTreeHierarchy.Nodes(0)
        ultraTreeHierarchy.ActiveNode.Selected = True

        InitTreeAppearance(ultraTreeHierarchy)
    End Sub

    ' initializes our list tree widget
    Private Sub InitListTree()
        Dim row As DataRow
        Dim name As String

        For Each row In employeeTable.Rows
            name = row.Item("name").ToString
            Dim nameParts() As String = name.Split(New Char() {" "c})

            ' A two-part name such as "Ann Lee" is shown as "Lee, Ann". Names with one part or
            ' more than two parts are shown unchanged.
            If nameParts.Length = 2 Then name = String.Format("{0}, {1}", nameParts(1), nameParts(0))
            ultraTreeList.Nodes.Add(row.Item("id").ToString, name)
        Next

        ultraTreeList.Nodes(0).Selected = True

        InitTreeAppearance(ultraTreeList)
    End Sub

    ' initializes the tree's appearance.  since we dont want all the settings for our appearance from the workspaces tree
    ' we go ahead and copy the selected items from the workspace tree appearance over to the tree passed in
    Private Sub InitTreeAppearance(ByVal tree As Infragistics.Win.UltraWinTree.UltraTree)
        Dim appData = New Infragistics.Win.AppearanceData()
        Dim requestedProps = Infragistics.Win.AppearancePropFlags.BackColor
        ' Extra appearance flags are combined with BackColor so that the gradient values read
        ' below are resolved along with the back color.
        requestedProps = requestedProps Or CType(335544320L, Infragistics.Win.AppearancePropFlags)
        Me.ultraExplorerBar1.ResolveAppearance(appData, requestedProps)

        tree.Appearance.BackColor = appData.BackColor
        tree.Appearance.BackColor2 = appData.BackColor2
        tree.Appearance.BackGradientStyle = appData.BackGradientStyle

        ' The trees reuse the explorer bar's item images, including the recolored checked
        ' indicator, so they need refreshing whenever that image is rebuilt.
        tree.Override.NodeAppearance.Image = Me.ultraExplorerBar1.ItemSettings.AppearancesSmall.Appearance.Image
        tree.Override.SelectedNodeAppearance.Image = Me.ultraExplorerBar1.ItemSettings.AppearancesSmall.CheckedAppearance.Image

        tree.Override.SelectedNodeAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
    End Sub

    ' loads the xml data into a table object
    Private Function LoadData() As Boolean
        Dim path As String = System.IO.Path.GetDirectoryName(Application.ExecutablePath) & "\..\employees.xml"

        If System.IO.File.Exists(path) Then
            ' load the resource file
            Dim dataset As New DataSet
            ' Only the first table of the dataset is kept; any other tables in the XML are
            ' ignored.
            dataset.ReadXml(path)

            ' store this in our member table so we can perserve it
            employeeTable = dataset.Tables(0)

            Return True
        Else
            MessageBox.Show("Could not find the employees.xml file.", "Missing File", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.Text &= " [No Data Available]"
            Return False
        End If
    End Function

#End Region 'Methods : Initialization

    ' shows the current employee's information in our grid
    Private Sub ShowEmployeeDetails(ByVal empID As String)
        Dim row As DataRow

        ultraDataSource1.Rows.Clear()
        ' The id is concatenated straight into the filter expression, and the first matching row
        ' is shown. The grid holds at most one row at a time because it is cleared first.
        row = employeeTable.Select("id = " & empID)(0)
        ultraDataSource1.Rows.Add(row.Item("name"), row.Item("position"), row.Item("address"), row.Item("phoneNumber"))
    End Sub

    ' updates all the object beased on the given employee id
    Private Sub UpdateSelectedEmployee(ByVal empID As String)
        Dim node As Infragistics.Win.UltraWinTree.UltraTreeNode = ultraTreeHierarchy.GetNodeByKey(empID)

        ' Changing the selection or check can fire this form's AfterSelect or
        ' ItemCheckStateChanged handlers, which call back here. The identity checks keep that
        ' nested call from reassigning anything, which stops the recursion.
        If ultraTreeHierarchy.ActiveNode IsNot node Then
            ultraTreeHierarchy.ActiveNode = node
            node.Selected = True
        End If

        node = ultraTreeList.GetNodeByKey(empID)

        If ultraTreeList.ActiveNode IsNot node Then
            ultraTreeList.ActiveNode = node
            node.Selected = True
        End If

        Dim item As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = ultraExplorerBar1.GetItemByKey(empID)

        If ultraExplorerBar1.CheckedItem IsNot item Then
            ultraExplorerBar1.CheckedItem = item
        End If

        ' The details are refreshed after all three views agree on the employee.
        ShowEmployeeDetails(empID)
    End Sub

#End Region 'Methods

#Region "Data"

    ''' <summary>
    ''' This field is filled by LoadData and then read by every initialization method and by
    ''' ShowEmployeeDetails.
    ''' </summary>
    Private employeeTable As DataTable

#End Region 'Data

End Class
