' A gallery form shows a heatmap thumbnail with a caption label; hovering over either one gives
' link-style feedback, and clicking opens a sample. The load handler fills the picture box from an
' image file under Config.ImagePath. The enter and leave handlers each walk the sender's parent
' panel, turning the picture box and label blue and underlined on enter, then black and plain on
' leave. The click handler finds the picture box from either control and passes its Tag to
' Config.ActivateSampleNode along with this form's MDI parent.
Imports System.Drawing
Imports System.Windows.Forms
Namespace Gallery
Partial Public Class TwoDHeatmapGallery
    Inherits Form
    Public Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' The sender's parent must be a Panel, or DirectCast throws. GetType().Equals matches only the
    ''' exact type, so a subclass of Label or UltraPictureBox is skipped.
    ''' </summary>
    Private Sub picturepanel_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraPictureBox1.MouseEnter, label10.MouseEnter
        MyBase.Cursor = Cursors.Hand
        ' Both sender branches run the same loop, so hovering either control highlights every
        ' matching sibling in the panel.
        If sender.[GetType]().Equals(GetType(Infragistics.Win.UltraWinEditors.UltraPictureBox)) Then
            Dim picturePanel = DirectCast(DirectCast(sender, Control).Parent, Panel)
            For Each c As Control In picturePanel.Controls
                If c.[GetType]().Equals(GetType(Infragistics.Win.UltraWinEditors.UltraPictureBox)) Then
                    DirectCast(c, Infragistics.Win.UltraWinEditors.UltraPictureBox).Appearance.ForeColor = Color.Blue
                End If
                If c.[GetType]().Equals(GetType(Label)) Then
                    Dim lb As Label = DirectCast(c, Label)
                    lb.ForeColor = Color.Blue
                    ' The new font keeps the family and size, but the style is set to Underline
                    ' alone, so any bold or italic on the label is dropped.
                    lb.Font = New Font(lb.Font.FontFamily, lb.Font.Size, FontStyle.Underline)
                End If
            Next
        End If

        If sender.[GetType]().Equals(GetType(Label)) Then
            Dim picturePanel = DirectCast(DirectCast(sender, Control).Parent, Panel)
            For Each c As Control In picturePanel.Controls
                If c.[GetType]().Equals(GetType(Infragistics.Win.UltraWinEditors.UltraPictureBox)) Then
                    DirectCast(c, Infragistics.Win.UltraWinEditors.UltraPictureBox).Appearance.ForeColor = Color.Blue
                End If
                If c.[GetType]().Equals(GetType(Label)) Then
                    Dim lb As Label = DirectCast(c, Label)
                    lb.ForeColor = Color.Blue
                    lb.Font = New Font(lb.Font.FontFamily, lb.Font.Size, FontStyle.Underline)
                End If
            Next
        End If

    End Sub
    Private Sub picturepanel_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraPictureBox1.MouseLeave, label10.MouseLeave
        ' The cursor is set on the form, not on the hovered control, undoing the Hand cursor set
        ' on enter.
        MyBase.Cursor = Cursors.[Default]
        If sender.[GetType]().Equals(GetType(Infragistics.Win.UltraWinEditors.UltraPictureBox)) Then
            Dim picturePanel = DirectCast(DirectCast(sender, Control).Parent, Panel)
            For Each c As Control In picturePanel.Controls
                If c.[GetType]().Equals(GetType(Infragistics.Win.UltraWinEditors.UltraPictureBox)) Then
                    DirectCast(c, Infragistics.Win.UltraWinEditors.UltraPictureBox).Appearance.ForeColor = Color.Black
                End If
                If c.[GetType]().Equals(GetType(Label)) Then
                    Dim lb As Label = DirectCast(c, Label)
                    lb.ForeColor = Color.Black
                    ' A Font built without a style argument is Regular, which removes the
                    ' underline added on enter.
                    lb.Font = New Font(lb.Font.FontFamily, lb.Font.Size)
                End If
            Next
        End If

        If sender.[GetType]().Equals(GetType(Label)) Then
            Dim picturePanel = DirectCast(DirectCast(sender, Control).Parent, Panel)
            For Each c As Control In picturePanel.Controls
                If c.[GetType]().Equals(GetType(Infragistics.Win.UltraWinEditors.UltraPictureBox)) Then
                    DirectCast(c, Infragistics.Win.UltraWinEditors.UltraPictureBox).Appearance.ForeColor = Color.Black
                End If

                If c.[GetType]().Equals(GetType(Label)) Then
                    Dim lb As Label = DirectCast(c, Label)
                    lb.ForeColor = Color.Black
                    lb.Font = New Font(lb.Font.FontFamily, lb.Font.Size)
                End If
            Next
        End If
    End Sub

    Private Sub picturepanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraPictureBox1.Click, label10.Click
        ' If the sender is neither type, picture stays Nothing and the click does nothing.
        Dim picture As Infragistics.Win.UltraWinEditors.UltraPictureBox = Nothing
        If sender.[GetType]().Equals(GetType(Label)) Then

            ' If the panel holds several picture boxes, the last one in Controls order is used.
            For Each c As Control In DirectCast(sender, Control).Parent.Controls
                If c.[GetType]().Equals(GetType(Infragistics.Win.UltraWinEditors.UltraPictureBox)) Then
                    picture = DirectCast(c, Infragistics.Win.UltraWinEditors.UltraPictureBox)
                End If
            Next
        ElseIf sender.[GetType]().Equals(GetType(Infragistics.Win.UltraWinEditors.UltraPictureBox)) Then
            picture = TryCast(sender, Infragistics.Win.UltraWinEditors.UltraPictureBox)
        End If
        If picture IsNot Nothing Then
            Try
                ' The Tag must hold the sample key. If Tag is Nothing, ToString throws, and the
                ' catch below shows that message.
                Config.ActivateSampleNode(picture.Tag.ToString(), MdiParent)
            Catch ex As Exception
                MessageBox.Show(Me, ex.Message)
            End Try
        End If
    End Sub

    Private Sub TwoDHeatmapGallery_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The path is joined with "/" literals. Image.FromFile throws during Load if the file is
        ' missing or is not a valid image.
        ultraPictureBox1.Image = System.Drawing.Image.FromFile(Config.ImagePath + "/Gallery/" + "Heatmap.png")
    End Sub
End Class
End Namespace
