Imports System.Linq
Imports System.Collections.Generic
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports SamplesExplorer
Imports Xunit

' The explorer's drop-downs: the rows of a drop-down grid and the combo's typed items.
Public Class DropDownTests

    ' frmRowEditTemplate: the ReportsTo drop-down, bound before the employees are loaded, lists them by full name.
    <Fact>
    Public Sub RowEditTemplate_ReportsToShowsTheFullNames()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmRowEditTemplate = OpenSample(Of frmRowEditTemplate)(explorer, "RowEditTemplate", New List(Of String))
            Dim g As UltraGrid = Field(Of UltraGrid)(form, "ultraGrid1")
            Assert.Equal("Dr. Andrew Fuller", g.Rows(0).Cells("ReportsTo").Text)
            g.ActiveCell = g.Rows(0).Cells("ReportsTo")
            Assert.True(g.PerformAction(UltraGridAction.EnterEditMode))
            Dim list As ComboBox = g.Controls.OfType(Of ComboBox)().Single()
            Assert.Equal("Ms. Nancy Davolio", list.GetItemText(list.Items(0)))
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmUltraDropDown: a product picked by the keyboard, or typed, fills in its own SKU and total (not the last mouse pick's).
    <Fact>
    Public Sub UltraDropDown_KeyboardAndTypedPicksFillTheirOwnProduct()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmUltraDropDown = OpenSample(Of frmUltraDropDown)(explorer, "UltraDropDown", New List(Of String))
            Dim g As UltraGrid = Field(Of UltraGrid)(form, "ultraGrid1")
            Dim lines As RowsCollection = g.Rows(0).ChildBands(0).Rows(0).ChildBands(0).Rows
            ' A mouse pick of Doohickey on the new line.
            g.ActiveCell = g.ActiveRow.Cells("ProductID")
            g.PerformAction(UltraGridAction.EnterEditMode)
            Dim list As ComboBox = g.Controls.OfType(Of ComboBox)().Single()
            list.SelectedIndex = 4
            Invoke(list, "OnSelectionChangeCommitted", EventArgs.Empty)
            Invoke(list, "OnDropDownClosed", EventArgs.Empty)
            g.PerformAction(UltraGridAction.ExitEditMode)
            ' Down to Gizmo on the first line, and the list closes.
            g.ActiveCell = lines(0).Cells("ProductID")
            g.PerformAction(UltraGridAction.EnterEditMode)
            list = g.Controls.OfType(Of ComboBox)().Single()
            Invoke(list, "OnDropDown", EventArgs.Empty)
            list.SelectedIndex = 3
            Invoke(list, "OnDropDownClosed", EventArgs.Empty)
            g.PerformAction(UltraGridAction.ExitEditMode)
            Assert.Equal("SKU# SKU-1004", lines(0).Cells("Description").Value)
            Assert.Equal(24D, CDec(lines(0).Cells("Total").Value))
            ' Gadget typed on the second line.
            g.ActiveCell = lines(1).Cells("ProductID")
            g.PerformAction(UltraGridAction.EnterEditMode)
            list = g.Controls.OfType(Of ComboBox)().Single()
            list.Text = "Gadget"
            Invoke(list, "OnDropDownClosed", EventArgs.Empty)
            g.PerformAction(UltraGridAction.ExitEditMode)
            Assert.Equal("SKU# SKU-1002", lines(1).Cells("Description").Value)
            Assert.Equal(12.75D, CDec(lines(1).Cells("Total").Value))
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frm51MiscFeatures, Limit To List: a typed state becomes the value that text not in the list goes back to.
    <Fact>
    Public Sub LimitToList_ATypedStateIsTheValueToGoBackTo()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frm51MiscFeatures = OpenSample(Of frm51MiscFeatures)(explorer, "MiscFeatures51", New List(Of String))
            form.ultraTabControl_Main.SelectedTab = form.ultraTabControl_Main.Tabs.Cast(Of Infragistics.Win.UltraWinTabControl.UltraTab)().First(Function(t) t.TabPage Is form.ultraTabPage_Main_LimitToList)
            form.ultraCheckEditorLimitToList_RetainFocus.Checked = False
            Dim combo As UltraCombo = form.ultraComboLimitToList
            combo.SelectedRow = combo.Rows.Cast(Of UltraGridRow)().First(Function(r) r.Cells("State").Text = "Arizona")
            For Each typed As String In {"Ohio", "Qqq"}
                Invoke(combo, "OnKeyDown", New KeyEventArgs(Keys.Control Or Keys.A))
                For Each c As Char In typed
                    Invoke(combo, "OnKeyPress", New KeyPressEventArgs(c))
                Next
                Invoke(combo, "OnValidating", New System.ComponentModel.CancelEventArgs())
            Next
            Assert.Equal("Ohio", combo.Text)
            Assert.Equal("OH", combo.Value)
        Finally
            explorer.Dispose()
        End Try
    End Sub

End Class
