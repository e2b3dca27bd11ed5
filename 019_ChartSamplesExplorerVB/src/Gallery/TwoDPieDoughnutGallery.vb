' Runs a gallery form where each sample is a panel holding a picture box and labels, so hovering
' over any of them highlights the whole panel and clicking any of them opens the sample. The enter
' and leave handlers find the sender's parent Panel and recolor every picture box and label in it:
' blue and underlined on enter, black and regular on leave. The click handler resolves the sender
' to the panel's picture box and passes that box's Tag, with the form's MDI parent, to
' Config.ActivateSampleNode. The Load handler fills the three picture boxes with images read from
' under Config.ImagePath.
Imports System.Drawing
Imports System.Windows.Forms

Namespace Gallery
Partial Public Class TwoDPieDoughnutGallery
    Inherits Form

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Each sender's parent must be a Panel, or the DirectCast throws InvalidCastException. The
    ''' type checks use exact type equality, so a subclass of Label or UltraPictureBox matches
    ''' neither branch and only the cursor changes.
    ''' </summary>
    Private Sub picturepanel_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles ultraPictureBox3.MouseEnter, ultraPictureBox2.MouseEnter, ultraPictureBox1.MouseEnter, label2.MouseEnter, _
        label1.MouseEnter, label10.MouseEnter

        Me.Cursor = Cursors.Hand

        If sender.[GetType]() Is GetType(Infragistics.Win.UltraWinEditors.UltraPictureBox) Then
            Dim panel As Panel = DirectCast(DirectCast(sender, Control).Parent, Panel)

            For Each ctrl As Control In panel.Controls
                If ctrl.[GetType]() Is GetType(Infragistics.Win.UltraWinEditors.UltraPictureBox) Then
                    DirectCast(ctrl, Infragistics.Win.UltraWinEditors.UltraPictureBox).Appearance.ForeColor = Color.Blue
                End If

                If ctrl.[GetType]() Is GetType(Label) Then
                    Dim label As Label = DirectCast(ctrl, Label)
                    label.ForeColor = Color.Blue
                    GalleryControls.SetLabelFont(label, FontStyle.Underline)
                End If
            Next
        End If

        ' This does the same work as the picture box branch, so hovering the label or the image
        ' highlights the panel the same way.
        If sender.[GetType]() Is GetType(Label) Then

            Dim panel As Panel = DirectCast(DirectCast(sender, Control).Parent, Panel)

            For Each ctrl As Control In panel.Controls
                If ctrl.[GetType]() Is GetType(Infragistics.Win.UltraWinEditors.UltraPictureBox) Then
                    DirectCast(ctrl, Infragistics.Win.UltraWinEditors.UltraPictureBox).Appearance.ForeColor = Color.Blue
                End If

                If ctrl.[GetType]() Is GetType(Label) Then
                    Dim label As Label = DirectCast(ctrl, Label)
                    label.ForeColor = Color.Blue
                    GalleryControls.SetLabelFont(label, FontStyle.Underline)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' This mirrors the enter handler. Any control in the panel that enter recolored is set back to
    ''' black here.
    ''' </summary>
    Private Sub picturepanel_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles ultraPictureBox3.MouseLeave, ultraPictureBox2.MouseLeave, ultraPictureBox1.MouseLeave, label2.MouseLeave, _
        label1.MouseLeave, label10.MouseLeave

        Me.Cursor = Cursors.[Default]

        If sender.[GetType]() Is GetType(Infragistics.Win.UltraWinEditors.UltraPictureBox) Then
            Dim panel As Panel = DirectCast(DirectCast(sender, Control).Parent, Panel)

            For Each ctrl As Control In panel.Controls
                If ctrl.[GetType]() Is GetType(Infragistics.Win.UltraWinEditors.UltraPictureBox) Then
                    DirectCast(ctrl, Infragistics.Win.UltraWinEditors.UltraPictureBox).Appearance.ForeColor = Color.Black
                End If

                If ctrl.[GetType]() Is GetType(Label) Then
                    Dim label As Label = DirectCast(ctrl, Label)
                    label.ForeColor = Color.Black
                    ' The Regular style removes the underline added
                    ' on enter.
                    GalleryControls.SetLabelFont(label, FontStyle.Regular)
                End If
            Next
        End If

        ' The label branch restores the panel exactly as the picture box branch does.
        If sender.[GetType]() Is GetType(Label) Then

            Dim panel As Panel = DirectCast(DirectCast(sender, Control).Parent, Panel)

            For Each ctrl As Control In panel.Controls
                If ctrl.[GetType]() Is GetType(Infragistics.Win.UltraWinEditors.UltraPictureBox) Then
                    DirectCast(ctrl, Infragistics.Win.UltraWinEditors.UltraPictureBox).Appearance.ForeColor = Color.Black
                End If

                If ctrl.[GetType]() Is GetType(Label) Then
                    Dim label As Label = DirectCast(ctrl, Label)
                    label.ForeColor = Color.Black
                    GalleryControls.SetLabelFont(label, FontStyle.Regular)
                End If
            Next
        End If
    End Sub

    Private Sub picturepanel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ultraPictureBox3.Click, ultraPictureBox2.Click, ultraPictureBox1.Click, label2.Click, _
        label1.Click, label10.Click
        Dim PictureBoxClicked As Infragistics.Win.UltraWinEditors.UltraPictureBox = Nothing

        ' For a label, the picture box is looked up among its siblings. If a panel held several
        ' picture boxes, the last one in Controls order would win.
        If sender.[GetType]() Is GetType(Label) Then
            For Each ctrl As Control In DirectCast(sender, Control).Parent.Controls
                If ctrl.[GetType]() Is GetType(Infragistics.Win.UltraWinEditors.UltraPictureBox) Then
                    PictureBoxClicked = DirectCast(ctrl, Infragistics.Win.UltraWinEditors.UltraPictureBox)
                End If
            Next
        ElseIf sender.[GetType]() Is GetType(Infragistics.Win.UltraWinEditors.UltraPictureBox) Then
            PictureBoxClicked = DirectCast(sender, Infragistics.Win.UltraWinEditors.UltraPictureBox)
        End If

        ' A label whose panel has no picture box leaves this Nothing, so the click does nothing.
        If PictureBoxClicked IsNot Nothing Then
            Try
                ' The sample is identified only by the picture box's Tag. A Tag of Nothing throws
                ' NullReferenceException, which is caught below along with any failure from
                ' ActivateSampleNode.
                Config.ActivateSampleNode(PictureBoxClicked.Tag.ToString(), Me.MdiParent)
            Catch ex As Exception
                MessageBox.Show(Me, ex.Message)
            End Try
        End If
    End Sub

    Private Sub TwoDPieDoughnutGallery_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        ' Image.FromFile throws if the file is missing or unreadable, and nothing in this handler
        ' catches it.
        Me.ultraPictureBox2.Image = Image.FromFile([String].Concat(Config.ImagePath, "/Gallery/ConcentricDoughnut.png"))
        Me.ultraPictureBox3.Image = Image.FromFile([String].Concat(Config.ImagePath, "/Gallery/Doughnut.png"))
        Me.ultraPictureBox1.Image = Image.FromFile([String].Concat(Config.ImagePath, "/Gallery/Pie.png"))
    End Sub

End Class
End Namespace
