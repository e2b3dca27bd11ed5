' On load, the form loads an application style library from the startup folder, binds a fixed list
' of six names to cboEditor, and then tries to select the DropDownButtonDisplayStyle entry in the
' property grid. The lookup searches only the siblings of the currently selected grid item, so it
' succeeds only when that entry shares a parent with the selection.
Imports Infragistics.Win.AppStyling

Public Class frmMain

    ''' <summary>
    ''' Filled only by AddNamesToList; calling it again would append duplicate names before
    ''' rebinding.
    ''' </summary>
    Private Names As List(Of String) = New List(Of String)

#Region "private method"
    'get the item from the property grid items whose label equals the given label
    Private Function FindPropertyGridItem(ByVal property_grid As PropertyGrid, ByVal item_label As String) As System.Windows.Forms.GridItem
        Dim grid_entry As System.Windows.Forms.GridItem
        Dim selectedItem As System.Windows.Forms.GridItem
        selectedItem = property_grid.SelectedGridItem
        ' A selection with no parent is top-level, so the search stops and returns Nothing.
        If selectedItem.Parent IsNot Nothing Then
            selectedItem = selectedItem.Parent
        Else
            Return Nothing
        End If

        ' The list holds only the parent, so this outer loop runs once.
        For Each grid_entry In (New List(Of System.Windows.Forms.GridItem) From {selectedItem})
            For Each child As System.Windows.Forms.GridItem In grid_entry.GridItems
                If child.Label = item_label Then Return child
            Next child
        Next grid_entry
        Return Nothing
    End Function
#End Region

#Region "Method AddNamesToList"
    Private Sub AddNamesToList()
        '
        ' This method is used to add names to List, Then bind to UltraCombo 
        '
        Names.Add("Sam Wilkingson")
        Names.Add("Samuel Grace")
        Names.Add("Martin McMillian")
        Names.Add("Pamela Johnson")
        Names.Add("Pamela Martinez")
        Names.Add("Torrey Bennett")
        ' Binding after all the adds lets the combo show the six names.
        Me.cboEditor.DataSource = Names
    End Sub
#End Region

#Region "Enable Visual Styles"

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '
        '	Load the application style library from the startup folder.
        '
        StyleManager.Load(Application.StartupPath & "\" & "IG.isl")

        AddNamesToList()

        Dim gridItem As System.Windows.Forms.GridItem = FindPropertyGridItem(propertyGrid, "DropDownButtonDisplayStyle")

        ' When no entry matched, the grid keeps its current selection.
        If gridItem IsNot Nothing Then
            propertyGrid.SelectedGridItem = gridItem
        End If
        propertyGrid.Focus()


    End Sub
#End Region

End Class
