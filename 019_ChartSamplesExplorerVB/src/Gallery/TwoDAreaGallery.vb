' A gallery form shows four area-chart thumbnails. Each thumbnail is a picture box and labels that
' share one parent panel. Pointing at any of them turns every picture box and label in that panel
' blue and underlines the labels. Leaving restores black and a regular font. Clicking either part
' finds the panel's picture box and hands its Tag text, with the MDI parent, to
' Config.ActivateSampleNode. The images are read from files under Config.ImagePath when the form
' loads.
Namespace Gallery
	Public Class TwoDAreaGallery

		Public Sub New()
			InitializeComponent()
		End Sub

		''' <summary>
		''' The checks compare exact runtime types with Is, so a subclass of UltraPictureBox or
		''' Label would not match. The two branches do the same work and differ only in the cast
		''' used to reach the parent.
		''' </summary>
		Private Sub picturepanel_MouseEnter(sender As Object, e As EventArgs) Handles ultraPictureBox2.MouseEnter, label1.MouseEnter, ultraPictureBox3.MouseEnter, label2.MouseEnter, ultraPictureBox4.MouseEnter, label3.MouseEnter, ultraPictureBox5.MouseEnter, label4.MouseEnter
			Cursor = Cursors.Hand
			If sender.[GetType]() Is GetType(Infragistics.Win.UltraWinEditors.UltraPictureBox) Then
				Dim picturePanel As Panel = DirectCast(sender, Infragistics.Win.UltraWinEditors.UltraPictureBox).Parent
				For Each ctl As Control In picturePanel.Controls
					If ctl.[GetType]() Is GetType(Infragistics.Win.UltraWinEditors.UltraPictureBox) Then
						DirectCast(ctl, Infragistics.Win.UltraWinEditors.UltraPictureBox).Appearance.ForeColor = Color.Blue
					End If
					If ctl.[GetType]() Is GetType(Label) Then
						DirectCast(ctl, Label).ForeColor = Color.Blue
						' Underline here is undone by the leave handler, which passes
						' FontStyle.Regular for the same labels.
						GalleryControls.SetLabelFont(DirectCast(ctl, Label), FontStyle.Underline)

					End If
				Next
			End If

			If sender.[GetType]() Is GetType(Label) Then
				Dim picturePanel As Panel = DirectCast(sender, Label).Parent
				For Each ctl As Control In picturePanel.Controls
					If ctl.[GetType]() Is GetType(Infragistics.Win.UltraWinEditors.UltraPictureBox) Then
						DirectCast(ctl, Infragistics.Win.UltraWinEditors.UltraPictureBox).Appearance.ForeColor = Color.Blue
					End If
					If ctl.[GetType]() Is GetType(Label) Then
						DirectCast(ctl, Label).ForeColor = Color.Blue
						GalleryControls.SetLabelFont(DirectCast(ctl, Label), FontStyle.Underline)

					End If
				Next
			End If
		End Sub

		''' <summary>
		''' This handler mirrors the enter handler, setting black and Regular so the panel returns
		''' to its unhovered look.
		''' </summary>
		Private Sub picturepanel_MouseLeave(sender As Object, e As EventArgs) Handles ultraPictureBox2.MouseLeave, label1.MouseLeave, ultraPictureBox3.MouseLeave, label2.MouseLeave, ultraPictureBox4.MouseLeave, label3.MouseLeave, ultraPictureBox5.MouseLeave, label4.MouseLeave
			Cursor = Cursors.[Default]
			If sender.[GetType]() Is GetType(Infragistics.Win.UltraWinEditors.UltraPictureBox) Then
				Dim picturePanel As Panel = DirectCast(sender, Infragistics.Win.UltraWinEditors.UltraPictureBox).Parent
				For Each ctl As Control In picturePanel.Controls
					If ctl.[GetType]() Is GetType(Infragistics.Win.UltraWinEditors.UltraPictureBox) Then
						DirectCast(ctl, Infragistics.Win.UltraWinEditors.UltraPictureBox).Appearance.ForeColor = Color.Black
					End If
					If ctl.[GetType]() Is GetType(Label) Then
						DirectCast(ctl, Label).ForeColor = Color.Black
						GalleryControls.SetLabelFont(DirectCast(ctl, Label), FontStyle.Regular)
					End If
				Next
			End If
			If sender.[GetType]() Is GetType(Label) Then
				Dim picturePanel As Panel = DirectCast(sender, Label).Parent
				For Each ctl As Control In picturePanel.Controls
					If ctl.[GetType]() Is GetType(Infragistics.Win.UltraWinEditors.UltraPictureBox) Then
						DirectCast(ctl, Infragistics.Win.UltraWinEditors.UltraPictureBox).Appearance.ForeColor = Color.Black
					End If
					If ctl.[GetType]() Is GetType(Label) Then
						DirectCast(ctl, Label).ForeColor = Color.Black
						GalleryControls.SetLabelFont(DirectCast(ctl, Label), FontStyle.Regular)

					End If
				Next
			End If
		End Sub

		Private Sub picturepanel_Click(sender As Object, e As EventArgs) Handles ultraPictureBox2.Click, label1.Click, ultraPictureBox3.Click, label2.Click, ultraPictureBox4.Click, label3.Click, ultraPictureBox5.Click, label4.Click
			' Despite its name, this variable holds the picture box whose Tag picks the sample to
			' open.
			Dim picturePanel As Infragistics.Win.UltraWinEditors.UltraPictureBox = Nothing
			If sender.[GetType]() Is GetType(Label) Then
				' When a label is clicked, the last UltraPictureBox among its siblings is used. If
				' there is none, the variable stays Nothing and the click does nothing.
				For Each ctl As Control In DirectCast(sender, Label).Parent.Controls
					If ctl.[GetType]() Is GetType(Infragistics.Win.UltraWinEditors.UltraPictureBox) Then
						picturePanel = TryCast(ctl, Infragistics.Win.UltraWinEditors.UltraPictureBox)
					End If
				Next
			ElseIf sender.[GetType]() Is GetType(Infragistics.Win.UltraWinEditors.UltraPictureBox) Then
				picturePanel = DirectCast(sender, Infragistics.Win.UltraWinEditors.UltraPictureBox)
			End If
			If picturePanel IsNot Nothing Then
				Try
					' Any exception, including one from calling ToString on a Nothing Tag, is
					' shown in a message box owned by this form rather than propagating.
					Config.ActivateSampleNode(picturePanel.Tag.ToString(), MdiParent)
				Catch ex As Exception
					MessageBox.Show(Me, ex.Message)
				End Try
			End If
		End Sub

		Private Sub TwoDAreaGallery_Load(sender As Object, e As EventArgs) Handles MyBase.Load
			' Image.FromFile throws if a file is missing, and nothing in this handler catches it.
			ultraPictureBox5.Image = Image.FromFile(Config.ImagePath & "/Gallery/Area.png")
			ultraPictureBox4.Image = Image.FromFile(Config.ImagePath & "/Gallery/SplineArea.png")
			ultraPictureBox3.Image = Image.FromFile(Config.ImagePath & "/Gallery/StackedArea.png")
			ultraPictureBox2.Image = Image.FromFile(Config.ImagePath & "/Gallery/StepArea.png")

		End Sub
	End Class
End Namespace
