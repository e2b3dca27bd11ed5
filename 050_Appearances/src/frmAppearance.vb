' Shows a property grid bound to whatever object the caller passes in, keeping the window above
' others and captioning it from a resource string plus the caller's text. ShowMe fills and shows
' the form; OK only hides it.
Partial Public Class frmAppearance

    Private Sub frmAppearance_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.TopMost = True
    End Sub

    Public Sub ShowMe(ByVal objAppearance As Object, ByVal strCaption As String)
        Me.propertyGrid.SelectedObject = objAppearance
        Me.Text = My.Resources.AppearanceProperties + strCaption
        Me.Show()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' Hiding rather than closing keeps this instance alive, so ShowMe can show it again.
        Me.Hide()
    End Sub

    Private Sub frmAppearance_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Dim XPos As Integer
        Dim YPos As Integer

        'position the ok button
        XPos = CInt((Me.Size.Width / 2) - (Me.cmdOK.Size.Width / 2))
        ' Keeps the button 10 pixels above the client bottom; a client height of 300 and a button
        ' height of 23 give Y = 267.
        YPos = (Me.ClientSize.Height - (Me.cmdOK.Size.Height + 10))
        Me.cmdOK.SetBounds(XPos, YPos, Me.cmdOK.Size.Width, Me.cmdOK.Size.Height)

        'size the property grid
        YPos = Me.ClientSize.Height - Me.cmdOK.Size.Height - 20
        ' With the same numbers the grid height is 300 - 23 - 20 = 257, so it shrinks and grows
        ' with the form.
        Me.propertyGrid.SetBounds(Me.propertyGrid.Location.X, Me.propertyGrid.Location.Y, Me.propertyGrid.Size.Width, YPos)
    End Sub

End Class
