' Turns a gallery tile, a picture box and its caption label sharing one panel, into a
' hyperlink-style button for the 2D Gantt sample. The enter and leave handlers restyle every
' picture box and label in the hovered control's panel, so pointing at either control highlights
' the whole tile. Clicking either control resolves the tile's picture box and opens the sample
' named by its Tag within the MDI parent. The thumbnail is loaded from disk when the form loads.
Imports Infragistics.Win

Namespace Gallery
    Partial Public Class TwoDGanttGallery
        Inherits Form
        Public Sub New()
            Me.InitializeComponent()
        End Sub
        ''' <summary>
        ''' The type tests compare exact runtime types, so a subclass of Label or UltraPictureBox
        ''' passing through the Handles list would get the hand cursor but no restyling. The
        ''' sender's parent must be a Panel; any other parent makes DirectCast throw.
        ''' </summary>
        Private Sub picturepanel_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles ultraPictureBox1.MouseEnter, label10.MouseEnter
            Me.Cursor = System.Windows.Forms.Cursors.Hand
            If sender.GetType() = GetType(UltraWinEditors.UltraPictureBox) Then

                Dim p As Panel = DirectCast(DirectCast(sender, Control).Parent, Panel)
                For Each ctrl As Control In p.Controls
                    If ctrl.GetType() = GetType(UltraWinEditors.UltraPictureBox) Then
                        DirectCast(ctrl, UltraWinEditors.UltraPictureBox).Appearance.ForeColor = System.Drawing.Color.Blue
                    End If
                    If ctrl.GetType() = GetType(Label) Then
                        Dim lb As Label = DirectCast(ctrl, Label)
                        lb.ForeColor = System.Drawing.Color.Blue
                        ' The style becomes Underline alone, so any bold or italic on the label is
                        ' dropped while hovered.
                        lb.Font = New System.Drawing.Font(lb.Font.FontFamily, lb.Font.Size, FontStyle.Underline)
                    End If
                Next
            End If
            If sender.GetType() = GetType(Label) Then
                Dim p As Panel = DirectCast(DirectCast(sender, Control).Parent, Panel)
                For Each ctrl As Control In p.Controls
                    If ctrl.GetType() = GetType(UltraWinEditors.UltraPictureBox) Then
                        DirectCast(ctrl, UltraWinEditors.UltraPictureBox).Appearance.ForeColor = System.Drawing.Color.Blue
                    End If
                    If ctrl.GetType() = GetType(Label) Then
                        Dim lb As Label = DirectCast(ctrl, Label)
                        lb.ForeColor = System.Drawing.Color.Blue
                        lb.Font = New System.Drawing.Font(lb.Font.FontFamily, lb.Font.Size, FontStyle.Underline)
                    End If

                Next
            End If
        End Sub
        ''' <summary>
        ''' Mirrors the enter handler with black and a new font of the default regular style, so
        ''' hovering in and out leaves labels regular even if they started with another style.
        ''' </summary>
        Private Sub picturepanel_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles ultraPictureBox1.MouseLeave, label10.MouseLeave
            Me.Cursor = System.Windows.Forms.Cursors.Default
            If sender.GetType() = GetType(UltraWinEditors.UltraPictureBox) Then

                Dim p As Panel = DirectCast(DirectCast(sender, Control).Parent, Panel)
                For Each ctrl As Control In p.Controls
                    If ctrl.GetType() = GetType(UltraWinEditors.UltraPictureBox) Then
                        DirectCast(ctrl, UltraWinEditors.UltraPictureBox).Appearance.ForeColor = System.Drawing.Color.Black
                    End If
                    If ctrl.GetType() = GetType(Label) Then
                        Dim lb As Label = DirectCast(ctrl, Label)
                        lb.ForeColor = System.Drawing.Color.Black
                        lb.Font = New System.Drawing.Font(lb.Font.FontFamily, lb.Font.Size)
                    End If
                Next
            End If
            If sender.GetType() = GetType(Label) Then
                Dim p As Panel = DirectCast(DirectCast(sender, Control).Parent, Panel)
                For Each ctrl As Control In p.Controls
                    If ctrl.GetType() = GetType(UltraWinEditors.UltraPictureBox) Then
                        DirectCast(ctrl, UltraWinEditors.UltraPictureBox).Appearance.ForeColor = System.Drawing.Color.Black
                    End If
                    If ctrl.GetType() = GetType(Label) Then
                        Dim lb As Label = DirectCast(ctrl, Label)
                        lb.ForeColor = System.Drawing.Color.Black
                        lb.Font = New System.Drawing.Font(lb.Font.FontFamily, lb.Font.Size)
                    End If

                Next
            End If
        End Sub

        Private Sub picturepanel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ultraPictureBox1.Click, label10.Click
            Dim picture As UltraWinEditors.UltraPictureBox = Nothing
            ' For a label, the picture box is found among its siblings; with several picture boxes
            ' in the panel, the last one enumerated wins.
            If sender.GetType() = GetType(Label) Then
                For Each ctrl As Control In DirectCast(sender, Control).Parent.Controls
                    If ctrl.GetType() = GetType(UltraWinEditors.UltraPictureBox) Then
                        picture = DirectCast(ctrl, UltraWinEditors.UltraPictureBox)
                    End If
                Next
            ElseIf sender.GetType() = GetType(UltraWinEditors.UltraPictureBox) Then
                picture = DirectCast(sender, UltraWinEditors.UltraPictureBox)
            End If
            ' A click from neither control type leaves picture Nothing and does nothing.
            If picture IsNot Nothing Then
                Try
                    ' A Tag of Nothing makes ToString throw a NullReferenceException, which this
                    ' Try catches and shows like any failure from ActivateSampleNode.
                    Config.ActivateSampleNode(picture.Tag.ToString(), Me.MdiParent)
                Catch ex As Exception
                    MessageBox.Show(Me, ex.Message)
                End Try
            End If
        End Sub

        Private Sub TwoDGanttGallery_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
            ' The path is Config.ImagePath with "/Gallery/Gantt.png" appended. Image.FromFile
            ' throws if the file is missing or unreadable, and nothing here catches that.
            ultraPictureBox1.Image = System.Drawing.Image.FromFile(Config.ImagePath + "/Gallery/Gantt.png")
        End Sub
    End Class
End Namespace
