Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.AppStyling

Public Class Form1

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim objStyleLibrary As New GetStyleLibrary

        ' StyleManager applies the loaded style library to every Infragistics control in the
        ' application, not only this grid.
        StyleManager.Load(objStyleLibrary.GetIsl())

        Dim ds As clsCustOrderDataSet
        ds = New clsCustOrderDataSet

        UltraGrid1.DataSource = ds.MakeCustOrderDataSet

    End Sub

    ''' <summary>
    ''' Rows here holds only the top band, so index 0 is the first customer and never a child row.
    ''' </summary>
    Private Sub TopRow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TopRow.Click
        ' Select the first row of the first chapter. 
        UltraGrid1.ActiveRow = UltraGrid1.Rows(0)
    End Sub

    Private Sub NextRow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NextRow.Click

        Dim objRow As Infragistics.Win.UltraWinGrid.UltraGridRow

        objRow = UltraGrid1.ActiveRow

        ' Check to see if the row has any children in other chapters
        ' in Order Details.

        If objRow.HasChild() Then
            ' If the row has children, then select the next 
            ' child row.
            objRow = objRow.GetChild(ChildRow.First)

            ' Children come before siblings, so rows are visited depth first in the order the grid
            ' shows them expanded.
            UltraGrid1.ActiveRow = objRow

            Return
        End If

        ' Check to see if the row has another sibling row in the
        ' Order Details Table.
        If objRow.HasNextSibling Then
            ' If a next sibling exists, select it.
            objRow = objRow.GetSibling(SiblingRow.Next)

            UltraGrid1.ActiveRow = objRow

            Return
        End If

        ' If the active row is the last sibling in the table 
        ' then move up to the parent row and check for more rows
        objRow = objRow.ParentRow
        ' A top-level row has no parent, so when the last row of the grid is active the active row
        ' stays where it is.
        If objRow Is Nothing Then Return
        If objRow.HasNextSibling Then
            ' If a next parent sibling exists, select it.
            objRow = objRow.GetSibling(SiblingRow.Next)

            UltraGrid1.ActiveRow = objRow

            Return
        End If

        'Move up the tree to the next available parent sibling
        objRow = objRow.ParentRow
        ' Climb the ancestors until one has a next sibling. If none has one, the active row was
        ' the last row in display order and stays active.
        While Not (objRow Is Nothing)
            If objRow.HasNextSibling Then
                'select the next sibling
                objRow = objRow.GetSibling(SiblingRow.Next)
                UltraGrid1.ActiveRow = objRow
                Return
            Else
                objRow = objRow.ParentRow
            End If
        End While

    End Sub

    Private Sub PreviousRow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreviousRow.Click

        Dim objRow As Infragistics.Win.UltraWinGrid.UltraGridRow

        ' Get the active row.
        objRow = UltraGrid1.ActiveRow
        ' Check whether the row has a previous sibling in the Order Details table
        If objRow.HasPrevSibling() Then

            ' If a previous sibling exists, select it.
            UltraGrid1.ActiveRow = objRow.GetSibling(SiblingRow.Previous)

            ' If that row has children, then traverse its hierarchy 
            ' to the last row, and select the last child of that row.
            If UltraGrid1.ActiveRow.HasChild() Then

                ' The row just above in display order is the deepest last descendant of the
                ' previous sibling, not the sibling itself. For example, if the previous
                ' customer's last order has child rows, the last of those rows is the target.
                objRow = UltraGrid1.ActiveRow
                ' Traverse the child hierarchy to the last row
                While objRow.HasChild()

                    objRow = objRow.GetChild(ChildRow.Last)

                End While

                UltraGrid1.ActiveRow = objRow

            End If
        Else
            ' If the row does not have a previous sibling
            ' and has a parent, 
            ' select the parent row.
            If objRow.HasParent(objRow.Band.ParentBand) Then

                ' A first child has no previous sibling, so the step back is to its parent, which
                ' is shown directly above it.
                UltraGrid1.ActiveRow = objRow.ParentRow()

            End If
        End If

    End Sub

    Private Sub LastRow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LastRow.Click
        ' Get the last row of the top band.
        Dim objRow As Infragistics.Win.UltraWinGrid.UltraGridRow

        ' This returns the last row of the top band only. Descending through each last child
        ' reaches the row shown at the very bottom.
        objRow = UltraGrid1.GetRow(ChildRow.Last)
        ' Check whether the last row has a child row.
        While objRow.HasChild()
            ' If the row has a child, traverse the child hierarchy  
            ' until the last child is selected.
            objRow = objRow.GetChild(ChildRow.Last)
        End While
        ' Activate the last row.
        UltraGrid1.ActiveRow = objRow

    End Sub


    Private Sub FirstCell_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FirstCell.Click

        ' Check to see if a cell has been activated.
        If UltraGrid1.ActiveCell Is Nothing Then
            ' This gives the action a starting cell when none is active yet.
            UltraGrid1.ActiveCell = UltraGrid1.Rows(0).Cells(0)
        End If

        ' Call the PerformAction method to move the active 
        ' cell selection to the first cell.
        UltraGrid1.PerformAction(UltraGridAction.FirstCellInGrid, False, False)

    End Sub

    Private Sub NextCell_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NextCell.Click

        ' Check to see if a cell has been activated.
        If UltraGrid1.ActiveCell Is Nothing Then
            ' Cell actions move from the active cell, so one is set first. With no active cell,
            ' the first press therefore lands on the second cell of the first row, not the first.
            UltraGrid1.ActiveCell = UltraGrid1.Rows(0).Cells(0)
        End If

        ' Call the PerformAction method to move the active 
        ' cell selection to the next cell.
        UltraGrid1.PerformAction(UltraGridAction.NextCell, False, False)

    End Sub

    Private Sub PreviousCell_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreviousCell.Click

        ' Check to see if a cell has been activated.
        If UltraGrid1.ActiveCell Is Nothing Then
            UltraGrid1.ActiveCell = UltraGrid1.Rows(0).Cells(0)
        End If

        ' Call the PerformAction method to move the active 
        ' cell selection to the previous cell.
        UltraGrid1.PerformAction(UltraGridAction.PrevCell, False, False)

    End Sub

    Private Sub LastCell_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LastCell.Click

        ' Check to see if a cell has been activated.
        If UltraGrid1.ActiveCell Is Nothing Then
            UltraGrid1.ActiveCell = UltraGrid1.Rows(0).Cells(0)
        End If

        ' Call the PerformAction method to move the active 
        ' cell selection to the last cell.
        UltraGrid1.PerformAction(UltraGridAction.LastCellInGrid, False, False)

    End Sub

    Private Sub CellUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CellUp.Click

        ' Check to see if a cell has been activated.
        If UltraGrid1.ActiveCell Is Nothing Then
            UltraGrid1.ActiveCell = UltraGrid1.Rows(0).Cells(0)
        End If

        ' Call the PerformAction method to move the active 
        ' cell selection to the cell above.
        UltraGrid1.PerformAction(UltraGridAction.AboveCell, False, False)

    End Sub

    Private Sub CellDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CellDown.Click

        ' Check to see if a cell has been activated.
        If UltraGrid1.ActiveCell Is Nothing Then
            UltraGrid1.ActiveCell = UltraGrid1.Rows(0).Cells(0)
        End If

        ' Call the PerformAction method to move the active 
        ' cell selection to the cell below.
        UltraGrid1.PerformAction(UltraGridAction.BelowCell, False, False)
    End Sub

End Class
