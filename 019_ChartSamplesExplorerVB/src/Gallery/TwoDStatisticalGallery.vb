' Shows a gallery of four statistical chart thumbnails, each sitting in its own panel with
' captions, and opens the matching chart sample when one is clicked. Images are loaded from
' Config.ImagePath when the form loads. Hovering over a picture box or caption highlights every
' picture box and label in the same parent panel, and leaving resets them. A click turns the
' hovered item into a picture box whose Tag names the sample, which is passed to
' Config.ActivateSampleNode together with this form's MdiParent.
Imports Infragistics.Win.UltraWinEditors


Namespace Gallery
Partial Public Class TwoDStatisticalGallery
	Inherits Form
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Sets the hand cursor, then recolours the whole parent panel so that the thumbnail and its
    ''' captions highlight as one unit. The parent must be a Panel, or DirectCast throws
    ''' InvalidCastException.
    ''' </summary>
    Private Sub picturepanel_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles ultraPictureBox4.MouseEnter, ultraPictureBox3.MouseEnter, ultraPictureBox2.MouseEnter, ultraPictureBox1.MouseEnter, label10.MouseEnter, label3.MouseEnter, label2.MouseEnter, label1.MouseEnter
        Cursor = Cursors.Hand

        ' The type test is an exact match, so a control derived from UltraPictureBox or Label is
        ' neither highlighted nor counted here.
        If sender.GetType() Is GetType(UltraPictureBox) Then

            Dim selectedpanel As Panel = DirectCast(DirectCast(sender, Control).Parent, Panel)
            For Each ctrl As Control In selectedpanel.Controls
                If ctrl.GetType() Is GetType(UltraPictureBox) Then
                    DirectCast(ctrl, UltraPictureBox).Appearance.ForeColor = Color.Blue

                End If

                If ctrl.GetType() Is GetType(Label) Then
                    Dim label As Label = DirectCast(ctrl, Label)

                    label.ForeColor = Color.Blue
                    ' Building the font with only FontStyle.Underline drops any bold or italic the
                    ' label already had.
                    label.Font = New Font(label.Font.FontFamily, label.Font.Size, FontStyle.Underline)
                End If
            Next
        End If


        ' The label branch does the same work as the picture box branch, so hovering over a
        ' caption highlights the same panel as hovering over its image.
        If sender.GetType() Is GetType(Label) Then

            Dim selectedpanel As Panel = DirectCast(DirectCast(sender, Control).Parent, Panel)
            For Each ctrl As Control In selectedpanel.Controls
                If ctrl.GetType() Is GetType(UltraPictureBox) Then
                    DirectCast(ctrl, UltraPictureBox).Appearance.ForeColor = Color.Blue

                End If

                If ctrl.GetType() Is GetType(Label) Then
                    Dim label As Label = DirectCast(ctrl, Label)

                    label.ForeColor = Color.Blue
                    label.Font = New Font(label.Font.FontFamily, label.Font.Size, FontStyle.Underline)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Undoes the hover highlight in the same panel, setting black text and the default cursor.
    ''' </summary>
    Private Sub picturepanel_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles ultraPictureBox4.MouseLeave, ultraPictureBox3.MouseLeave, ultraPictureBox2.MouseLeave, ultraPictureBox1.MouseLeave, label10.MouseLeave, label3.MouseLeave, label2.MouseLeave, label1.MouseLeave
        Cursor = Cursors.Default
        If sender.GetType() Is GetType(UltraPictureBox) Then
            Dim selectedpanel As Panel = DirectCast(DirectCast(sender, Control).Parent, Panel)

            For Each ctrl As Control In selectedpanel.Controls
                If ctrl.GetType() Is GetType(UltraPictureBox) Then
                    DirectCast(ctrl, UltraPictureBox).Appearance.ForeColor = Color.Black

                End If

                If ctrl.GetType() Is GetType(Label) Then
                    Dim label As Label = DirectCast(ctrl, Label)

                    label.ForeColor = Color.Black
                    ' A Font built without a style argument is Regular, which removes the
                    ' underline added on hover.
                    label.Font = New Font(label.Font.FontFamily, label.Font.Size)
                End If
            Next
        End If


        If sender.GetType() Is GetType(Label) Then

            Dim selectedpanel As Panel = DirectCast(DirectCast(sender, Control).Parent, Panel)
            For Each ctrl As Control In selectedpanel.Controls
                If ctrl.GetType() Is GetType(UltraPictureBox) Then
                    DirectCast(ctrl, UltraPictureBox).Appearance.ForeColor = Color.Black

                End If

                If ctrl.GetType() Is GetType(Label) Then
                    Dim label As Label = DirectCast(ctrl, Label)

                    label.ForeColor = Color.Black
                    label.Font = New Font(label.Font.FontFamily, label.Font.Size)
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Works out which picture box the click belongs to, because only picture boxes carry the
    ''' sample key in Tag.
    ''' </summary>
    Private Sub picturepanel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ultraPictureBox4.Click, ultraPictureBox3.Click, ultraPictureBox2.Click, ultraPictureBox1.Click, label3.Click, label2.Click, label1.Click, label10.Click
        Dim selectimage As UltraPictureBox = Nothing
        If sender.GetType() Is GetType(Label) Then

            ' If the panel holds several picture boxes, the last one in Controls order wins. If it
            ' holds none, nothing happens.
            For Each ctrl As Control In DirectCast(sender, Control).Parent.Controls
                If ctrl.GetType() Is GetType(UltraPictureBox) Then
                    selectimage = DirectCast(ctrl, UltraPictureBox)
                End If

            Next
        ElseIf sender.GetType() Is GetType(UltraPictureBox) Then
            selectimage = DirectCast(sender, UltraPictureBox)
        End If
        If selectimage IsNot Nothing Then

            Try
                ' A Tag of Nothing throws NullReferenceException here. That error, like any
                ' failure inside ActivateSampleNode, is shown in a message box instead of being
                ' raised.
                Config.ActivateSampleNode(selectimage.Tag.ToString(), MdiParent)
            Catch ex As Exception
                MessageBox.Show(Me, ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Image.FromFile throws if a file is missing or is not a valid image, and no handler here
    ''' catches it.
    ''' </summary>
    Private Sub TwoDStatisticalGallery_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        ultraPictureBox4.Image = Image.FromFile(Config.ImagePath & "/Gallery/Probability.png")
        ultraPictureBox3.Image = Image.FromFile(Config.ImagePath & "/Gallery/Radar.png")
        ultraPictureBox2.Image = Image.FromFile(Config.ImagePath & "/Gallery/BoxWhisker.png")
        ultraPictureBox1.Image = Image.FromFile(Config.ImagePath & "/Gallery/Pareto.png")
    End Sub
End Class
End Namespace
