' Gallery form that shows one financial chart thumbnail and opens its sample on click. Hovering
' the picture box or its caption label turns every picture box and label in their shared parent
' panel blue, underlines the labels and shows a hand cursor. Leaving reverts them to black,
' regular text and the default cursor. Clicking either control finds the panel's picture box and
' passes its Tag text and the MDI parent to Config.ActivateSampleNode. The thumbnail image is read
' from disk when the form loads.
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors

Namespace Gallery
Public Partial Class TwoDFinancialGallery
    Inherits Form
    Public Sub New()
        InitializeComponent()
    End Sub
    Private Sub picturepanel_MouseEnter(sender As Object, e As EventArgs) Handles ultraPictureBox1.MouseEnter, label10.MouseEnter
        Me.Cursor = Cursors.Hand
        ' The types are compared exactly, so a subclass of UltraPictureBox or Label matches
        ' neither branch. The sender's parent must be a Panel, or the cast throws.
        If sender.GetType() Is GetType(UltraPictureBox) Then
            Dim pan As Panel = CType(CType(sender, UltraPictureBox).Parent, Panel)
            For Each con As Control In pan.Controls
                If con.GetType() Is GetType(UltraPictureBox) Then
                    CType(con, UltraPictureBox).Appearance.ForeColor = System.Drawing.Color.Blue
                End If
                If con.GetType() Is GetType(Label) Then
                    Dim lbl As Label = CType(con, Label)
                    lbl.ForeColor = System.Drawing.Color.Blue
                    GalleryControls.SetLabelFont(lbl, FontStyle.Underline)
                End If
            Next

        End If
        ' This branch mirrors the picture box branch and walks the same sibling panel, so hovering
        ' either control highlights the whole tile the same way.
        If sender.GetType() Is GetType(Label) Then
            Dim pan As Panel = CType(CType(sender, Label).Parent, Panel)
            For Each con As Control In pan.Controls
                If con.GetType() Is GetType(UltraPictureBox) Then
                    CType(con, UltraPictureBox).Appearance.ForeColor = System.Drawing.Color.Blue
                End If
                If con.GetType() Is GetType(Label) Then
                    Dim lbl As Label = CType(con, Label)
                    lbl.ForeColor = System.Drawing.Color.Blue
                    GalleryControls.SetLabelFont(lbl, FontStyle.Underline)
                End If
            Next

        End If

    End Sub

    Private Sub picturepanel_MouseLeave(sender As Object, e As EventArgs) Handles ultraPictureBox1.MouseLeave, label10.MouseLeave
        Me.Cursor = Cursors.Default
        If sender.GetType() Is GetType(UltraPictureBox) Then
            Dim pan As Panel = CType(CType(sender, UltraPictureBox).Parent, Panel)
            For Each con As Control In pan.Controls
                If con.GetType() Is GetType(UltraPictureBox) Then
                    CType(con, UltraPictureBox).Appearance.ForeColor = System.Drawing.Color.Black
                End If
                If con.GetType() Is GetType(Label) Then
                    Dim lbl As Label = CType(con, Label)
                    lbl.ForeColor = System.Drawing.Color.Black
                    ' With the Regular style the font comes back Regular, dropping the underline.
                    GalleryControls.SetLabelFont(lbl, FontStyle.Regular)
                End If
            Next

        End If
        ' The same panel walk as on enter restores black text, so enter and leave must stay in
        ' step for the tile to return to its resting look.
        If sender.GetType() Is GetType(Label) Then
            Dim pan As Panel = CType(CType(sender, Label).Parent, Panel)
            For Each con As Control In pan.Controls
                If con.GetType() Is GetType(UltraPictureBox) Then
                    CType(con, UltraPictureBox).Appearance.ForeColor = System.Drawing.Color.Black
                End If
                If con.GetType() Is GetType(Label) Then
                    Dim lbl As Label = CType(con, Label)
                    lbl.ForeColor = System.Drawing.Color.Black
                    GalleryControls.SetLabelFont(lbl, FontStyle.Regular)
                End If
            Next

        End If

    End Sub
    Private Sub picturepanel_Click(sender As Object, e As EventArgs) Handles ultraPictureBox1.Click, label10.Click
        Dim pic As UltraPictureBox = Nothing
        If sender.GetType() Is GetType(Label) Then
            ' The label's siblings are scanned for the picture box. If there are several, the last
            ' one wins. If there are none, pic stays Nothing and the click does nothing.
            For Each con As Control In CType(sender, Control).Parent.Controls
                If con.GetType() Is GetType(UltraPictureBox) Then
                    pic = CType(con, UltraPictureBox)
                End If

            Next

        ElseIf sender.GetType() Is GetType(UltraPictureBox) Then
            pic = CType(sender, UltraPictureBox)
        End If
        If pic IsNot Nothing Then
            ' Any exception thrown while reading the Tag or activating the sample is shown in a
            ' message box owned by this form instead of escaping the click handler.
            Try
                Config.ActivateSampleNode(pic.Tag.ToString(), Me.MdiParent)

            Catch ex As Exception
                MessageBox.Show(Me, ex.Message)
            End Try

        End If
    End Sub
    #Region "Form Load and View Mode"
    Private Sub TwoDFinancialGallery_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The path is Config.ImagePath joined by plain string concatenation. If the file is
        ' missing, Image.FromFile throws during Load.
        Me.ultraPictureBox1.Image = Image.FromFile(Config.ImagePath + "/Gallery/Candle.png")
    End Sub
    #End Region
End Class
End Namespace
