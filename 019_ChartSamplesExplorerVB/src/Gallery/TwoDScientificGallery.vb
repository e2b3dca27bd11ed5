' Gallery form that lets one thumbnail and its caption act together as a single link to a chart
' sample. Entering either control shows the hand cursor and paints every picture box and label in
' their shared parent panel blue, with underlined labels; leaving restores black and a regular
' font. A click finds the picture box whose Tag holds the sample key and passes that key to Config
' to activate the sample in the MDI parent window. The thumbnail image is loaded from disk when
' the form loads.
Namespace Gallery
Partial Public Class TwoDScientificGallery
    Inherits System.Windows.Forms.Form
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Highlights the whole tile, not just the sender, so the picture and caption react together
    ''' whichever one the mouse is over. The type checks use exact type identity, so subclasses of
    ''' Label or UltraPictureBox would not match.
    ''' </summary>
    Private Sub picturepanel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ultraPictureBox1.MouseEnter, label10.MouseEnter
        Me.Cursor = Cursors.Hand

        If sender.GetType() Is GetType(Infragistics.Win.UltraWinEditors.UltraPictureBox) Then
            ' The sender's parent must be a Panel for this cast, and all of its child controls are
            ' treated as one tile.
            Dim panel As Panel = CType(CType(sender, Control).Parent, Panel)
            For Each ctl As Control In panel.Controls
                If ctl.GetType() Is GetType(Infragistics.Win.UltraWinEditors.UltraPictureBox) Then
                    CType(ctl, Infragistics.Win.UltraWinEditors.UltraPictureBox).Appearance.ForeColor = Color.Blue
                End If
                If ctl.GetType() Is GetType(Label) Then
                    Dim lbl As Label = DirectCast(ctl, Label)
                    lbl.ForeColor = Color.Blue
                    GalleryControls.SetLabelFont(lbl, FontStyle.Underline)
                End If
            Next
        End If

        ' The label branch repeats the same sibling walk, so entering over label10 gives the same
        ' result as entering over ultraPictureBox1.
        If sender.GetType() Is GetType(Label) Then
            Dim panel As Panel = CType(CType(sender, Control).Parent, Panel)
            For Each ctl As Control In panel.Controls
                If ctl.GetType() Is GetType(Infragistics.Win.UltraWinEditors.UltraPictureBox) Then
                    CType(ctl, Infragistics.Win.UltraWinEditors.UltraPictureBox).Appearance.ForeColor = Color.Blue
                End If
                If ctl.GetType() Is GetType(Label) Then
                    Dim lbl As Label = DirectCast(ctl, Label)
                    lbl.ForeColor = Color.Blue
                    GalleryControls.SetLabelFont(lbl, FontStyle.Underline)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the enter handler and undoes each change it made: the cursor, the colors and the
    ''' underline.
    ''' </summary>
    Private Sub picturepanel_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ultraPictureBox1.MouseLeave, label10.MouseLeave
        Me.Cursor = Cursors.Default

        If sender.GetType() Is GetType(Infragistics.Win.UltraWinEditors.UltraPictureBox) Then
            Dim panel As Panel = CType(CType(sender, Control).Parent, Panel)
            For Each ctl As Control In panel.Controls
                If ctl.GetType() Is GetType(Infragistics.Win.UltraWinEditors.UltraPictureBox) Then
                    CType(ctl, Infragistics.Win.UltraWinEditors.UltraPictureBox).Appearance.ForeColor = Color.Black
                End If
                If ctl.GetType() Is GetType(Label) Then
                    Dim lbl As Label = DirectCast(ctl, Label)
                    lbl.ForeColor = Color.Black
                    ' The Regular style clears the underline set
                    ' on enter.
                    GalleryControls.SetLabelFont(lbl, FontStyle.Regular)
                End If
            Next
        End If

        If sender.GetType() Is GetType(Label) Then
            Dim panel As Panel = CType(CType(sender, Control).Parent, Panel)
            For Each ctl As Control In panel.Controls
                If ctl.GetType() Is GetType(Infragistics.Win.UltraWinEditors.UltraPictureBox) Then
                    CType(ctl, Infragistics.Win.UltraWinEditors.UltraPictureBox).Appearance.ForeColor = Color.Black
                End If
                If ctl.GetType() Is GetType(Label) Then
                    Dim lbl As Label = DirectCast(ctl, Label)
                    lbl.ForeColor = Color.Black
                    GalleryControls.SetLabelFont(lbl, FontStyle.Regular)
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Both controls lead to the same sample, because the sample key is read from the picture box's
    ''' Tag.
    ''' </summary>
    Private Sub picturepanel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ultraPictureBox1.Click, label10.Click
        Dim upb As Infragistics.Win.UltraWinEditors.UltraPictureBox = Nothing
        If sender.GetType() Is GetType(Label) Then
            ' When a label is clicked, its sibling picture box is searched for; if the panel held
            ' several, the last one found would be used.
            For Each ctl As Control In CType(sender, Control).Parent.Controls
                If ctl.GetType() Is GetType(Infragistics.Win.UltraWinEditors.UltraPictureBox) Then
                    upb = DirectCast(ctl, Infragistics.Win.UltraWinEditors.UltraPictureBox)
                End If
            Next
        ElseIf sender.GetType() Is GetType(Infragistics.Win.UltraWinEditors.UltraPictureBox) Then
            upb = CType(sender, Infragistics.Win.UltraWinEditors.UltraPictureBox)
        End If

        ' A sender of any other type, or a label whose panel has no picture box, leaves upb as
        ' Nothing, and the click then does nothing.
        If upb IsNot Nothing Then
            Try
                Config.ActivateSampleNode(upb.Tag.ToString(), Me.MdiParent)

            Catch ex As Exception
                ' Failures while activating the sample are shown to the user rather than
                ' propagated out of the event handler.
                MessageBox.Show(Me, ex.Message)

            End Try

        End If
    End Sub

    Private Sub TwoDScientificGallery_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The image path joins Config.ImagePath with the relative gallery file name using a
        ' forward slash.
        ultraPictureBox1.Image = System.Drawing.Image.FromFile(Config.ImagePath + "/Gallery/Polar.png")

    End Sub

End Class
End Namespace
