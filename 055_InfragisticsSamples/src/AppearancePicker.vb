' Edits an arbitrary object through a property grid in a window kept on top. ShowMe binds the
' object, titles the window with a resource prefix plus the caption and shows it without blocking;
' OK merely hides the form for reuse, and resizing recentres OK and stretches the grid.
Partial Public Class AppearancePicker

	Sub New()
		' This call is required by the windows form designer.
		InitializeComponent()

	End Sub

	Private Sub frmAppearancePicker_Load(ByVal sender As Object, ByVal e As System.EventArgs)
		Me.TopMost = True
	End Sub
	Private Sub frmAppearancePicker_Resize(ByVal sender As Object, ByVal e As System.EventArgs)
		' Integer division centres the button: width 300 and button 80 give 150 - 40 = 110.
		Dim newButtonX As Integer = Me.Size.Width \ 2 - Me.CmdOK.Size.Width \ 2
		Dim newButtonY As Integer = Me.ClientSize.Height - (Me.CmdOK.Size.Height + 10)
		Me.CmdOK.SetBounds(newButtonX, newButtonY, Me.CmdOK.Size.Width, Me.CmdOK.Size.Height)

		' The extra 20 pixels leave room for margins around the button, which sits 10 pixels above
		' the bottom.
		Dim newPropertyGridHeight As Integer = Me.ClientSize.Height - Me.CmdOK.Size.Height - 20
		Me.PropertyGrid.SetBounds(Me.PropertyGrid.Location.X, Me.PropertyGrid.Location.Y, Me.PropertyGrid.Size.Width, newPropertyGridHeight)
	End Sub
	Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs)
		Me.Hide()
	End Sub

	Public Sub ShowMe(ByVal objAppearance As Object, ByVal strCaption As String)
		Me.PropertyGrid.SelectedObject = objAppearance
		Me.Text = My.Resources.frmAppearancePicker_Properties & strCaption
		Me.Show()
	End Sub
End Class
