Imports System.Drawing
Imports System.Windows.Forms

Namespace SamplesExplorer
''' <summary>
''' The Find dialog of frmTextSearch: the text to find, the column to look in (or all columns),
''' the direction, the part of a field that must match and the case. Find Next writes them into
''' the owner's SearchInfo and runs the owner's Search.
''' </summary>
Public Class frmSearchInfo
    Inherits Form

    Friend WithEvents txtSearch As New TextBox
    Friend WithEvents cboLookIn As New ComboBox
    Friend WithEvents cboDirection As New ComboBox
    Friend WithEvents cboContent As New ComboBox
    Friend WithEvents chkMatchCase As New CheckBox
    Friend WithEvents btnFindNext As New Button
    Friend WithEvents btnClose As New Button

    Private searchOwner As frmTextSearch

    Public Sub New()
        Me.Text = "Find"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.ClientSize = New Size(360, 190)
        AddRow("Find what:", txtSearch, 10)
        AddRow("Look in:", cboLookIn, 40)
        AddRow("Search:", cboDirection, 70)
        AddRow("Match:", cboContent, 100)
        cboLookIn.DropDownStyle = ComboBoxStyle.DropDownList
        cboDirection.DropDownStyle = ComboBoxStyle.DropDownList
        cboContent.DropDownStyle = ComboBoxStyle.DropDownList
        cboDirection.Items.AddRange(New Object() {frmTextSearch.SearchDirectionEnum.All, frmTextSearch.SearchDirectionEnum.Down, frmTextSearch.SearchDirectionEnum.Up})
        cboContent.Items.AddRange(New Object() {frmTextSearch.SearchContentEnum.WholeField, frmTextSearch.SearchContentEnum.AnyPartOfField, frmTextSearch.SearchContentEnum.StartOfField})
        chkMatchCase.Text = "Match case"
        chkMatchCase.SetBounds(90, 130, 150, 24)
        btnFindNext.Text = "Find Next"
        btnFindNext.SetBounds(90, 158, 100, 26)
        btnClose.Text = "Close"
        btnClose.SetBounds(200, 158, 100, 26)
        Me.Controls.AddRange(New Control() {chkMatchCase, btnFindNext, btnClose})
        Me.AcceptButton = btnFindNext
        Me.CancelButton = btnClose
    End Sub

    Private Sub AddRow(ByVal caption As String, ByVal input As Control, ByVal top As Integer)
        Dim label As New Label
        label.Text = caption
        label.SetBounds(10, top + 3, 80, 20)
        input.SetBounds(90, top, 260, 24)
        Me.Controls.Add(label)
        Me.Controls.Add(input)
    End Sub

    ''' <summary>
    ''' Shows the dialog over the search form with its current settings; the column given (the
    ''' one whose header was clicked) is the one to look in.
    ''' </summary>
    Public Sub ShowMe(ByVal owner As frmTextSearch, ByVal columnKey As String)
        searchOwner = owner
        Dim info As frmTextSearch.clsSearchInfo = owner.SearchInfo
        cboLookIn.Items.Clear()
        cboLookIn.Items.Add(My.Resources.frmSearchInfo_AllColumns)
        For Each column As Infragistics.Win.UltraWinGrid.UltraGridColumn In owner.gridSearch.DisplayLayout.Bands(0).Columns
            cboLookIn.Items.Add(column.Key)
        Next
        cboLookIn.SelectedItem = If(cboLookIn.Items.Contains(columnKey), columnKey, My.Resources.frmSearchInfo_AllColumns)
        txtSearch.Text = info.searchString
        cboDirection.SelectedItem = info.searchDirection
        cboContent.SelectedItem = info.searchContent
        chkMatchCase.Checked = info.matchCase
        Me.Owner = owner
        Me.Show()
    End Sub

    Private Sub btnFindNext_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFindNext.Click
        Dim info As frmTextSearch.clsSearchInfo = searchOwner.SearchInfo
        info.searchString = txtSearch.Text
        info.lookIn = CStr(cboLookIn.SelectedItem)
        info.searchDirection = CType(cboDirection.SelectedItem, frmTextSearch.SearchDirectionEnum)
        info.searchContent = CType(cboContent.SelectedItem, frmTextSearch.SearchContentEnum)
        info.matchCase = chkMatchCase.Checked
        searchOwner.Search()
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClose.Click
        Me.Hide()
    End Sub

    ''' <summary>Closing only hides the dialog, so the search form can show it again.</summary>
    Private Sub frmSearchInfo_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub

End Class
End Namespace
