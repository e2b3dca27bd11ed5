' Shows a gallery form with three tree map sample previews. Each preview is an image with a
' caption, both in a shared Panel. On load each picture box gets its image from Config.ImagePath.
' Hovering over either the image or the caption turns both blue and underlines the caption, and
' leaving restores black and regular text. A click passes the picture box's Tag to
' Config.ActivateSampleNode with this form's MdiParent. All three handlers rely on each image and
' its caption sharing one parent container.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors

Namespace Gallery
Partial Public Class TreeMapGallery
	Inherits System.Windows.Forms.Form
	Public Sub New()
		InitializeComponent()
	End Sub

	Private Sub TreeMapGallery_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
		' Image.FromFile throws if a file is missing, and nothing in this handler catches it.
		Me.ultraPictureBox5.Image = Image.FromFile(Config.ImagePath + "/Gallery/TreeMap.png")
		Me.ultraPictureBox4.Image = Image.FromFile(Config.ImagePath + "/Gallery/TreeMapStyles.png")
		Me.ultraPictureBox3.Image = Image.FromFile(Config.ImagePath + "/Gallery/TreeMapDrillDown.png")

	End Sub

	Private Sub picturepanel_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles ultraPictureBox3.MouseEnter, label2.MouseEnter, ultraPictureBox4.MouseEnter, label3.MouseEnter, ultraPictureBox5.MouseEnter, label4.MouseEnter
		Me.Cursor = Cursors.Hand
		If TypeOf sender Is UltraPictureBox Then
			' CType to Panel throws InvalidCastException if the hovered control sits in any other
			' container type.
			Dim parent As Panel = CType((CType(sender, Control)).Parent, Panel)
			For Each ctrl As Control In parent.Controls
				If TypeOf ctrl Is UltraPictureBox Then
					CType(ctrl, UltraPictureBox).Appearance.ForeColor = Color.Blue
				End If
				If TypeOf ctrl Is Label Then
					Dim lblCtrl As Label = CType(ctrl, Label)
					lblCtrl.ForeColor = Color.Blue
					' A new Font is built because Font objects are immutable, and passing only
					' Underline drops any bold or italic style the caption had.
					lblCtrl.Font = New Font(lblCtrl.Font.FontFamily, lblCtrl.Font.Size, System.Drawing.FontStyle.Underline)

				End If
			Next
		End If

		' The same restyle runs when the caption is hovered, so entering either member of the pair
		' highlights both.
		If TypeOf sender Is Label Then

			Dim parent As Panel = CType((CType(sender, Control)).Parent, Panel)
			For Each ctrl As Control In parent.Controls
				If TypeOf ctrl Is UltraPictureBox Then
					CType(ctrl, UltraPictureBox).Appearance.ForeColor = Color.Blue
				End If
				If TypeOf ctrl Is Label Then
					Dim lblCtrl As Label = CType(ctrl, Label)
					lblCtrl.ForeColor = Color.Blue
					lblCtrl.Font = New Font(lblCtrl.Font.FontFamily, lblCtrl.Font.Size, System.Drawing.FontStyle.Underline)
				End If
			Next

		End If
	End Sub

	Private Sub picturepanel_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles ultraPictureBox3.MouseLeave, label2.MouseLeave, ultraPictureBox4.MouseLeave, label3.MouseLeave, ultraPictureBox5.MouseLeave, label4.MouseLeave
		Me.Cursor = Cursors.Default
		If TypeOf sender Is UltraPictureBox Then
			Dim parent As Panel = CType((CType(sender, Control)).Parent, Panel)
			For Each ctrl As Control In parent.Controls
				If TypeOf ctrl Is UltraPictureBox Then
					CType(ctrl, UltraPictureBox).Appearance.ForeColor = Color.Black
				End If
				If TypeOf ctrl Is Label Then
					Dim lblCtrl As Label = CType(ctrl, Label)
					lblCtrl.ForeColor = Color.Black
					' The Font constructor without a style argument yields Regular, which removes
					' the underline set on enter.
					lblCtrl.Font = New Font(lblCtrl.Font.FontFamily, lblCtrl.Font.Size)
				End If
			Next
		End If

		If TypeOf sender Is Label Then

			Dim parent As Panel = CType((CType(sender, Control)).Parent, Panel)
			For Each ctrl As Control In parent.Controls
				If TypeOf ctrl Is UltraPictureBox Then
					CType(ctrl, UltraPictureBox).Appearance.ForeColor = Color.Black
				End If
				If TypeOf ctrl Is Label Then
					Dim lblCtrl As Label = CType(ctrl, Label)
					lblCtrl.ForeColor = Color.Black
					lblCtrl.Font = New Font(lblCtrl.Font.FontFamily, lblCtrl.Font.Size)
				End If
			Next

		End If
	End Sub

	''' <summary>
	''' A click on any picture box opens its sample; a click on a caption opens the sample of the
	''' picture box in its panel.
	''' </summary>
	Private Sub picturepanel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ultraPictureBox3.Click, label2.Click, ultraPictureBox4.Click, label3.Click, ultraPictureBox5.Click, label4.Click
		Dim ultrapicturebox As UltraPictureBox = Nothing
		If TypeOf sender Is Label Then
			' If a panel held several picture boxes, the last one in Controls order would be
			' chosen.
			For Each ctrl As Control In (CType(sender, Control)).Parent.Controls
				If TypeOf ctrl Is UltraPictureBox Then
					ultrapicturebox = CType(ctrl, UltraPictureBox)
				End If
			Next
		ElseIf TypeOf sender Is UltraPictureBox Then
			ultrapicturebox = CType(sender, UltraPictureBox)
		End If

		If Not ultrapicturebox Is Nothing Then
			Try
				' A Tag of Nothing makes ToString throw NullReferenceException. That error, like
				' any exception from ActivateSampleNode, is shown in a message box owned by this
				' form rather than propagated.
				Config.ActivateSampleNode(ultrapicturebox.Tag.ToString(), MdiParent)
			Catch ex As Exception
				MessageBox.Show(Me, ex.Message)
			End Try
		End If

	End Sub
End Class
End Namespace
