' Decides whether a grid row's product falls in the inventory band fixed at construction, by
' comparing the row's UnitsInStock with its ReorderLevel. MeetsCriteria reads both columns from
' the row's underlying DataRow, and returns False for rows not bound to a DataRowView.
Imports Infragistics.Win.UltraWinGrid

Namespace SamplesExplorer
''' <summary>
''' Filter condition that matches rows by their inventory level.
''' </summary>
Public Class InventoryFilterCondition
    Inherits FilterCondition
    Private table As DataTable

    Sub New(table As DataTable, inventoryFilter As InventoryLevel)
        Me.table = table
        Me._inventoryLevel = inventoryFilter
    End Sub

    Private _inventoryLevel As InventoryLevel
    Public Enum InventoryLevel
        High
        Normal
        Low
        OutOfStock
    End Enum

    Public Overrides Function MeetsCriteria(row As UltraGridRow) As Boolean
        If row Is Nothing Then
            Return False
        End If
        If row.ListObject Is Nothing Then
            Return False
        End If
        ' The type must match exactly, so a class derived from DataRowView is rejected.
        If row.ListObject.[GetType]() IsNot GetType(DataRowView) Then
            Return False
        End If

        Dim view As DataRowView = CType(row.ListObject, DataRowView)
        Dim dr As DataRow = view.Row
        If dr Is Nothing Then
            Return False
        End If
        Dim reOrderLevel As Short = CShort(dr("ReorderLevel"))
        Dim unitsInStock As Short = CShort(dr("UnitsInStock"))
        ' Stock as a multiple of the reorder level, and 0 when the level is not positive. For
        ' example, 30/10 gives 3.0 (High), 15/10 gives 1.5 (Normal) and 5/10 gives 0.5 (Low).
        Dim proportion As Single = CSng(IIf(reOrderLevel > 0, unitsInStock / CDbl(reOrderLevel), 0.0))
        Dim result As Boolean = False

        Select Case Me._inventoryLevel
            Case InventoryLevel.High
                If unitsInStock = 0 Or reOrderLevel = 0 Then
                    Return False
                End If

                result = (proportion >= 3)
                Exit Select
            Case InventoryLevel.Normal
                ' A product with stock but no reorder level counts as Normal, even though its
                ' proportion is 0.
                If unitsInStock <> 0 AndAlso reOrderLevel = 0 Then
                    Return True
                End If

                result = (proportion >= 1 AndAlso proportion < 3)
                Exit Select
            Case InventoryLevel.Low
                If unitsInStock = 0 Or reOrderLevel = 0 Then
                    Return False
                End If

                result = proportion < 1
                Exit Select
            Case InventoryLevel.OutOfStock
                ' Only the stock count matters here; the reorder level is ignored.
                result = unitsInStock = 0
                Exit Select
            Case Else
        End Select

        Return result
    End Function
End Class
End Namespace
