' Shows four bar and column chart thumbnails, each sitting in a panel with its labels, as
' clickable links to chart samples. Hovering over a picture box or label turns every picture box
' and label in that panel blue and underlines the labels. Leaving the control restores black and
' the regular font style. Clicking finds the panel's picture box and opens the sample named by its
' Tag through Config.ActivateSampleNode under the MDI parent. Images are loaded from disk on Load
' and released through GalleryControls on FormClosed.
Imports Infragistics.Win.UltraWinEditors

Namespace Gallery
Public Partial Class TwoDBarColumnGallery
	Inherits System.Windows.Forms.Form

	Public Sub New()
		InitializeComponent()
	End Sub 'New

	Private Sub picturepanel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ultraPictureBox4.MouseEnter, ultraPictureBox3.MouseEnter, ultraPictureBox2.MouseEnter, ultraPictureBox1.MouseEnter, label10.MouseEnter, label3.MouseEnter, label2.MouseEnter, label1.MouseEnter
		Me.Cursor = Cursors.Hand
		' The type check is exact, so a subclass of UltraPictureBox or Label would match neither
		' branch. The two branches differ only in the cast used to reach the sender's parent.
		If sender.[GetType]() Is GetType(UltraPictureBox) Then
			' DirectCast throws InvalidCastException if the parent is not a Panel, so each linked
			' control must sit directly inside a Panel.
			Dim panel As Panel = DirectCast((DirectCast(sender, UltraPictureBox)).Parent, Panel)
			' Every picture box and label in the panel is styled, not only the sender, so the
			' thumbnail and its captions highlight as one unit.
			For Each component As Control In panel.Controls
				If component.[GetType]() Is GetType(UltraPictureBox) Then
					DirectCast(component, UltraPictureBox).Appearance.ForeColor = Color.Blue
				End If
				If component.[GetType]() Is GetType(System.Windows.Forms.Label) Then
					Dim label As System.Windows.Forms.Label = DirectCast(component, System.Windows.Forms.Label)
					label.ForeColor = Color.Blue
					GalleryControls.SetLabelFont(label, FontStyle.Underline)
				End If
			Next component
		End If
		If sender.[GetType]() Is GetType(System.Windows.Forms.Label) Then
			Dim panel As Panel = DirectCast((DirectCast(sender, System.Windows.Forms.Label)).Parent, Panel)
			For Each component As Control In panel.Controls
				If component.[GetType]() Is GetType(UltraPictureBox) Then
					DirectCast(component, UltraPictureBox).Appearance.ForeColor = Color.Blue
				End If
				If component.[GetType]() Is GetType(System.Windows.Forms.Label) Then
					Dim label As System.Windows.Forms.Label = DirectCast(component, System.Windows.Forms.Label)
					label.ForeColor = Color.Blue
					GalleryControls.SetLabelFont(label, FontStyle.Underline)
				End If
			Next component
		End If
	End Sub

	Private Sub picturepanel_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ultraPictureBox4.MouseLeave, ultraPictureBox3.MouseLeave, ultraPictureBox2.MouseLeave, ultraPictureBox1.MouseLeave, label10.MouseLeave, label3.MouseLeave, label2.MouseLeave, label1.MouseLeave
		' Undoes the MouseEnter styling for the same panel, so the two handlers must list the same
		' controls.
		Me.Cursor = Cursors.[Default]
		If sender.[GetType]() Is GetType(UltraPictureBox) Then
			Dim panel As Panel = DirectCast((DirectCast(sender, UltraPictureBox)).Parent, Panel)
			For Each component As Control In panel.Controls
				If component.[GetType]() Is GetType(UltraPictureBox) Then
					DirectCast(component, UltraPictureBox).Appearance.ForeColor = Color.Black
				End If
				If component.[GetType]() Is GetType(System.Windows.Forms.Label) Then
					Dim label As System.Windows.Forms.Label = DirectCast(component, System.Windows.Forms.Label)
					label.ForeColor = Color.Black
					' The Regular style removes the hover underline.
					GalleryControls.SetLabelFont(label, FontStyle.Regular)
				End If
			Next component
		End If
		If sender.[GetType]() Is GetType(System.Windows.Forms.Label) Then
			Dim panel As Panel = DirectCast((DirectCast(sender, System.Windows.Forms.Label)).Parent, Panel)
			For Each component As Control In panel.Controls
				If component.[GetType]() Is GetType(UltraPictureBox) Then
					DirectCast(component, UltraPictureBox).Appearance.ForeColor = Color.Black
				End If
				If component.[GetType]() Is GetType(System.Windows.Forms.Label) Then
					Dim label As System.Windows.Forms.Label = DirectCast(component, System.Windows.Forms.Label)
					label.ForeColor = Color.Black
					GalleryControls.SetLabelFont(label, FontStyle.Regular)
				End If
			Next component
		End If
	End Sub

	Private Sub picturepanel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ultraPictureBox4.Click, ultraPictureBox3.Click, ultraPictureBox2.Click, ultraPictureBox1.Click, label10.Click, label3.Click, label2.Click, label1.Click
		Dim picBox As UltraPictureBox = Nothing
		If sender.[GetType]() Is GetType(System.Windows.Forms.Label) Then
			' If the panel held several picture boxes, the last one enumerated would be used.
			For Each component As Control In DirectCast(sender, System.Windows.Forms.Label).Parent.Controls
				If component.[GetType]() Is GetType(UltraPictureBox) Then
					picBox = DirectCast(component, UltraPictureBox)
				End If
			Next component
		ElseIf sender.[GetType]() Is GetType(UltraPictureBox) Then
			picBox = DirectCast(sender, UltraPictureBox)
		End If
		' picBox is still Nothing when the sender matches neither type or its panel has no picture
		' box, and the click is then ignored.
		If picBox IsNot Nothing Then
			Try
				' The Tag string names the sample to open. A missing Tag makes ToString throw, and
				' the Catch shows that error in a message box like any activation failure.
				Config.ActivateSampleNode(picBox.Tag.ToString(), MdiParent)
			Catch ex As System.Exception
				MessageBox.Show(Me, ex.Message)
			End Try
		End If
	End Sub

	Private Sub TwoDBarColumnGallery_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Image.FromFile throws if a file is missing under Config.ImagePath, which fails the Load
        ' handler.
        ultraPictureBox4.Image = Image.FromFile(Config.ImagePath + "/Gallery/StackedColumn.png")
        ultraPictureBox3.Image = Image.FromFile(Config.ImagePath + "/Gallery/StackedBar.png")
        ultraPictureBox2.Image = Image.FromFile(Config.ImagePath + "/Gallery/Column.png")
        ultraPictureBox1.Image = Image.FromFile(Config.ImagePath + "/Gallery/Bar.png")
    End Sub

	Private Sub TwoDBarColumnGallery_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed
		' Image.FromFile keeps each file open until its image is disposed, so the four images are
		' released here when the form closes.
		GalleryControls.DisposeImages(ultraPictureBox1, ultraPictureBox2, ultraPictureBox3, ultraPictureBox4)
	End Sub
End Class
End Namespace
