' Builds a fixed-size dialog with three stacked buttons, one per sample form. Each Click handler
' is wired through WithEvents and constructs a fresh form that it shows modelessly, so repeated
' clicks open extra windows and leave the earlier ones open.
Imports Infragistics.Win.Misc

''' <summary>
''' The sample's start: the part holds three forms and nothing that opens them, so this form opens
''' each one (a new, non-modal window per click).
''' </summary>
Public Class MainForm
    Inherits Form

    Friend WithEvents btnStackedGroups As New UltraButton()
    Friend WithEvents btnAddingChildren As New UltraButton()
    Friend WithEvents btnFindDialog As New UltraButton()

    Public Sub New()
        Me.Text = My.Resources.MainFormText
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.ClientSize = New Size(260, 150)
        Dim top As Integer = 15
        ' Lays the buttons out top to bottom in the array's order, each 30 pixels tall at y = 15,
        ' 55 and 95 with 10 pixels between; the last ends at 125, inside the 150-pixel client
        ' height.
        For Each button As UltraButton In New UltraButton() {btnStackedGroups, btnAddingChildren, btnFindDialog}
            button.SetBounds(20, top, 220, 30)
            Me.Controls.Add(button)
            top += 40
        Next
        btnStackedGroups.Text = My.Resources.StackedGroups
        btnAddingChildren.Text = My.Resources.AddingChildren
        btnFindDialog.Text = My.Resources.FindDialog
    End Sub

    Private Sub btnStackedGroups_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnStackedGroups.Click
        Call New StackedGroupsForm().Show()
    End Sub

    Private Sub btnAddingChildren_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAddingChildren.Click
        Call New AddingChildrenForm().Show()
    End Sub

    Private Sub btnFindDialog_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFindDialog.Click
        Call New FindDialog().Show()
    End Sub
End Class
