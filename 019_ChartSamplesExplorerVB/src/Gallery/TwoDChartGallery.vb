' Shows a gallery of 2D chart thumbnails, each an UltraPictureBox sharing a Panel with a Label.
' Load fills the picture boxes from image files under Config.ImagePath. The hover handlers
' highlight a whole tile in blue with underlined labels, and restore black, regular text on leave.
' A click finds the tile's picture box and passes its Tag, with the MDI parent, to
' Config.ActivateSampleNode. All three handlers assume each picture box and label sits directly
' inside a Panel.
Imports System.IO
Namespace Gallery
	Partial Public Class TwoDChartGallery
		Inherits System.Windows.Forms.Form
		Public Sub New()
			InitializeComponent()
		End Sub
#Region "Mouse Enter and Mouse Leave events for the Panels and the Labels"
		''' <summary>
		''' Picture boxes and labels share this handler. Whichever of them the pointer enters, every
		''' picture box and label in the same parent panel is highlighted, so the tile acts as one
		''' link. The hand cursor is set before the type checks, so it applies for any sender.
		''' </summary>
		Private Sub picturepanel_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles ultraPictureBox6.MouseEnter, ultraPictureBox5.MouseEnter, ultraPictureBox11.MouseEnter, ultraPictureBox10.MouseEnter, ultraPictureBox9.MouseEnter, ultraPictureBox8.MouseEnter, ultraPictureBox7.MouseEnter, ultraPictureBox4.MouseEnter, ultraPictureBox3.MouseEnter, ultraPictureBox2.MouseEnter, ultraPictureBox1.MouseEnter, label9.MouseEnter, label8.MouseEnter, label7.MouseEnter, label6.MouseEnter, label5.MouseEnter, label4.MouseEnter, label3.MouseEnter, label2.MouseEnter, label11.MouseEnter, label10.MouseEnter, label1.MouseEnter
			Me.Cursor = System.Windows.Forms.Cursors.Hand
			If TypeOf sender Is Infragistics.Win.UltraWinEditors.UltraPictureBox Then
				' The cast to Panel throws InvalidCastException if the parent is some other
				' container, so tiles must keep a Panel as their direct parent.
				Dim picturepanel As System.Windows.Forms.Panel = CType(CType(sender, Infragistics.Win.UltraWinEditors.UltraPictureBox).Parent, Panel)
				For Each ctrl As Control In picturepanel.Controls
					If TypeOf ctrl Is Infragistics.Win.UltraWinEditors.UltraPictureBox Then
						CType(ctrl, Infragistics.Win.UltraWinEditors.UltraPictureBox).Appearance.ForeColor = Color.Blue
					End If
					If TypeOf ctrl Is Label Then
						Dim label As Label = CType(ctrl, Label)
						label.ForeColor = Color.Blue
						' The underline marks the tile as clickable. The leave handler passes
						' Regular to remove it again.
						GalleryControls.SetLabelFont(label, System.Drawing.FontStyle.Underline)
					End If
				Next
			End If
			' This is a separate If rather than ElseIf, but a sender matches at most one of the
			' two types, so only one loop runs.
			If TypeOf sender Is Label Then
				Dim picturepanel As Panel = CType(CType(sender, Label).Parent, Panel)
				For Each ctrl As Control In picturepanel.Controls
					If TypeOf ctrl Is Infragistics.Win.UltraWinEditors.UltraPictureBox Then
						CType(ctrl, Infragistics.Win.UltraWinEditors.UltraPictureBox).Appearance.ForeColor = Color.Blue
					End If
					If TypeOf ctrl Is Label Then
						Dim label As Label = CType(ctrl, Label)
						label.ForeColor = Color.Blue
						GalleryControls.SetLabelFont(label, System.Drawing.FontStyle.Underline)
					End If
				Next
			End If
		End Sub
		''' <summary>
		''' Mirrors the enter handler. It resets every picture box and label in the sender's panel
		''' to black and regular text, and restores the default cursor.
		''' </summary>
		Private Sub picturepanel_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles ultraPictureBox6.MouseLeave, ultraPictureBox5.MouseLeave, ultraPictureBox11.MouseLeave, ultraPictureBox10.MouseLeave, ultraPictureBox9.MouseLeave, ultraPictureBox8.MouseLeave, ultraPictureBox7.MouseLeave, ultraPictureBox4.MouseLeave, ultraPictureBox3.MouseLeave, ultraPictureBox2.MouseLeave, ultraPictureBox1.MouseLeave, label9.MouseLeave, label8.MouseLeave, label7.MouseLeave, label6.MouseLeave, label5.MouseLeave, label4.MouseLeave, label3.MouseLeave, label2.MouseLeave, label11.MouseLeave, label10.MouseLeave, label1.MouseLeave

			Me.Cursor = System.Windows.Forms.Cursors.Default
			If TypeOf sender Is Infragistics.Win.UltraWinEditors.UltraPictureBox Then
				Dim picturepanel As System.Windows.Forms.Panel = CType(CType(sender, Infragistics.Win.UltraWinEditors.UltraPictureBox).Parent, Panel)
				For Each ctrl As Control In picturepanel.Controls
					If TypeOf ctrl Is Infragistics.Win.UltraWinEditors.UltraPictureBox Then
						CType(ctrl, Infragistics.Win.UltraWinEditors.UltraPictureBox).Appearance.ForeColor = Color.Black
					End If
					If TypeOf ctrl Is Label Then
						Dim label As Label = CType(ctrl, Label)
						label.ForeColor = Color.Black
						' The Regular style removes the underline added on enter.
						GalleryControls.SetLabelFont(label, System.Drawing.FontStyle.Regular)
					End If
				Next
			End If
			If TypeOf sender Is Label Then
				Dim picturepanel As Panel = CType(CType(sender, Label).Parent, Panel)
				For Each ctrl As Control In picturepanel.Controls
					If TypeOf ctrl Is Infragistics.Win.UltraWinEditors.UltraPictureBox Then
						CType(ctrl, Infragistics.Win.UltraWinEditors.UltraPictureBox).Appearance.ForeColor = Color.Black
					End If
					If TypeOf ctrl Is Label Then
						Dim label As Label = CType(ctrl, Label)
						label.ForeColor = Color.Black
						GalleryControls.SetLabelFont(label, System.Drawing.FontStyle.Regular)
					End If
				Next
			End If
		End Sub
#End Region
		Private Sub TwoDChartGallery_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
			Try
				' Paths are joined with "/", which Image.FromFile accepts on Windows. The files
				' load in order, so a missing file leaves that box and every later box without an
				' image. Only FileNotFoundException is caught here. Other failures, such as a file
				' that is not a valid image, still propagate out of Load.
				Me.ultraPictureBox1.Image = Image.FromFile(Config.ImagePath & "/Gallery/Column.png")
				Me.ultraPictureBox2.Image = Image.FromFile(Config.ImagePath & "/Gallery/Funnel.png")
				Me.ultraPictureBox3.Image = Image.FromFile(Config.ImagePath & "/Gallery/Pie.png")
				Me.ultraPictureBox4.Image = Image.FromFile(Config.ImagePath & "/Gallery/Heatmap.png")
				Me.ultraPictureBox5.Image = Image.FromFile(Config.ImagePath & "/Gallery/Gantt.png")
				Me.ultraPictureBox6.Image = Image.FromFile(Config.ImagePath & "/Gallery/Polar.png")
				Me.ultraPictureBox7.Image = Image.FromFile(Config.ImagePath & "/Gallery/BoxWhisker.png")
				Me.ultraPictureBox8.Image = Image.FromFile(Config.ImagePath & "/Gallery/Candle.png")
				Me.ultraPictureBox9.Image = Image.FromFile(Config.ImagePath & "/Gallery/StackedSpline.png")
				Me.ultraPictureBox10.Image = Image.FromFile(Config.ImagePath & "/Gallery/Bubble.png")
				Me.ultraPictureBox11.Image = Image.FromFile(Config.ImagePath & "/Gallery/StackedSplineArea.png")
			Catch ex As FileNotFoundException
			End Try
		End Sub
#Region "Mouse Click events for the Panels and the Labels"
		''' <summary>
		''' Resolves the tile's picture box whether the image or its label was clicked, then opens
		''' the sample named by that box's Tag.
		''' </summary>
		Private Sub picturepanel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ultraPictureBox6.Click, ultraPictureBox5.Click, ultraPictureBox11.Click, ultraPictureBox10.Click, ultraPictureBox9.Click, ultraPictureBox8.Click, ultraPictureBox7.Click, ultraPictureBox4.Click, ultraPictureBox3.Click, ultraPictureBox2.Click, ultraPictureBox1.Click, label9.Click, label8.Click, label7.Click, label6.Click, label5.Click, label4.Click, label3.Click, label2.Click, label11.Click, label10.Click, label1.Click
			' Added to select any PictureBox irrespective of the sender
			Dim ultraPictureBox As Infragistics.Win.UltraWinEditors.UltraPictureBox = Nothing
			If TypeOf sender Is Label Then
				' If a panel held several picture boxes, the last one in Controls order would win.
				' If it held none, the variable stays Nothing and the click does nothing.
				For Each ctrl As Control In CType(sender, Label).Parent.Controls
					If TypeOf ctrl Is Infragistics.Win.UltraWinEditors.UltraPictureBox Then
						ultraPictureBox = CType(ctrl, Infragistics.Win.UltraWinEditors.UltraPictureBox)
					End If
				Next
			ElseIf TypeOf sender Is Infragistics.Win.UltraWinEditors.UltraPictureBox Then
				ultraPictureBox = CType(sender, Infragistics.Win.UltraWinEditors.UltraPictureBox)
			End If

			If Not (ultraPictureBox Is Nothing) Then
				Try
					' The Tag must hold the sample key. If it is Nothing, ToString throws
					' NullReferenceException, which is caught below. That error, and any error
					' from ActivateSampleNode, is shown to the user in a message box instead of
					' ending the click. MdiParent is Nothing when the form is not shown as an MDI
					' child.
					Config.ActivateSampleNode(ultraPictureBox.Tag.ToString(), Me.MdiParent)
				Catch ex As Exception
					MessageBox.Show(Me, ex.Message)
				End Try
			End If
		End Sub
#End Region
	End Class
End Namespace
