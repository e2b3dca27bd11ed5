Imports My.Resources

Namespace SamplesExplorer
Public Class frmAppearancePicker

	Public Sub ShowMe(ByVal objAppearance As Object, ByVal strCaption As String)

		Me.propertyGrid.SelectedObject = objAppearance
		Me.Text = frmAppearancePicker_Properties & strCaption

		Me.Show()

	End Sub

	Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
		' Hiding keeps the form instance so ShowMe can show it again.
		Me.Hide()
	End Sub

	Private Sub frmAppearancePicker_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Me.TopMost = True
	End Sub

	Private Sub frmAppearancePicker_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize

		' With form width 300 and button width 75, iLeft is 150 - 37.5 = 112.5, which CInt rounds
		' to 112.
		Dim iLeft As Integer
		Dim iTop As Integer

		' Set the position of the cmdOK button.
		iLeft = CInt(Me.Size.Width / 2 - Me.cmdOK.Size.Width / 2)
		iTop = Me.ClientSize.Height - (Me.cmdOK.Size.Height + 10)

		Me.cmdOK.SetBounds(iLeft, iTop, Me.cmdOK.Size.Width, Me.cmdOK.Size.Height)

		' Set the height of the property grid to fill the 
		' remaining area of the client size.
		iTop = Me.ClientSize.Height - Me.cmdOK.Size.Height - 20
		' iTop is used here as the grid's height, not its top. The grid keeps its position and
		' width.
		Me.propertyGrid.SetBounds(Me.propertyGrid.Location.X, Me.propertyGrid.Location.Y, Me.propertyGrid.Size.Width, iTop)
	End Sub

End Class
End Namespace
