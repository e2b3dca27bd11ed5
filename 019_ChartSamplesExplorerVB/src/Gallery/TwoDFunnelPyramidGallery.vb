' Turns a gallery form of two chart thumbnails, pyramid and funnel, into clickable links. Each
' thumbnail sits in a panel with a caption label. On load, the images are read from
' Config.ImagePath. Hovering over a picture or its caption highlights everything in that panel.
' Clicking either one passes the picture box's Tag to Config.ActivateSampleNode together with this
' form's MDI parent.
Imports Infragistics.Win

Namespace Gallery
Public Partial Class TwoDFunnelPyramidGallery
    Inherits System.Windows.Forms.Form
    Public Sub New()
        InitializeComponent()
    End Sub

#Region "Handlers for events"

    Private Sub TwoDPieDoughnutGallery_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		' Image.FromFile throws if a file is missing, and this handler does not catch that, so the
		' error escapes the Load event.
		ultraPictureBox2.Image = Image.FromFile(Config.ImagePath & "/Gallery/Pyramid.png")
		ultraPictureBox3.Image = Image.FromFile(Config.ImagePath & "/Gallery/Funnel.png")
    End Sub
    ''' <summary>
    ''' Both pictures and both labels share this handler, so a picture and its caption behave as a
    ''' single hover target. The sender's parent must be a Panel, otherwise the CType cast throws
    ''' InvalidCastException.
    ''' </summary>
    Private Sub picturepanel_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraPictureBox2.MouseEnter, label1.MouseEnter, ultraPictureBox3.MouseEnter, label2.MouseEnter
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        If TypeOf sender Is UltraWinEditors.UltraPictureBox Then
            Dim parentPanel As Panel = CType(CType(sender, Control).Parent, Panel)
            For Each ctl As Control In parentPanel.Controls
                If TypeOf ctl Is UltraWinEditors.UltraPictureBox Then
                    CType(ctl, UltraWinEditors.UltraPictureBox).Appearance.ForeColor = Color.Blue
                End If
                If TypeOf ctl Is System.Windows.Forms.Label Then
                    Dim label_Renamed As System.Windows.Forms.Label = CType(ctl, System.Windows.Forms.Label)
                    label_Renamed.ForeColor = Color.Blue
                    ' The new font carries only the Underline style, so any bold or italic on the
                    ' label is dropped. A fresh Font object is created on every hover.
                    label_Renamed.Font = New Font(label_Renamed.Font.FontFamily, label_Renamed.Font.Size, FontStyle.Underline)
                End If
            Next ctl
        End If
        ' This branch does the same work as the picture-box branch. A sender can only be one of
        ' the two types, so at most one branch runs.
        If TypeOf sender Is System.Windows.Forms.Label Then
            Dim parentPanel As Panel = CType(CType(sender, Control).Parent, Panel)
            For Each ctl As Control In parentPanel.Controls
                If TypeOf ctl Is UltraWinEditors.UltraPictureBox Then
                    CType(ctl, UltraWinEditors.UltraPictureBox).Appearance.ForeColor = Color.Blue
                End If
                If TypeOf ctl Is System.Windows.Forms.Label Then
                    Dim label_Renamed As System.Windows.Forms.Label = CType(ctl, System.Windows.Forms.Label)
                    label_Renamed.ForeColor = Color.Blue
                    label_Renamed.Font = New Font(label_Renamed.Font.FontFamily, label_Renamed.Font.Size, FontStyle.Underline)
                End If
            Next ctl
        End If
    End Sub


    ''' <summary>
    ''' This handler reverses MouseEnter for the same panel: the cursor goes back to default and the
    ''' text turns black.
    ''' </summary>
    Private Sub picturepanel_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraPictureBox2.MouseLeave, label1.MouseLeave, ultraPictureBox3.MouseLeave, label2.MouseLeave
        Me.Cursor = System.Windows.Forms.Cursors.Default
        If TypeOf sender Is UltraWinEditors.UltraPictureBox Then
            Dim parentPanel As Panel = CType(CType(sender, Control).Parent, Panel)
            For Each ctl As Control In parentPanel.Controls
                If TypeOf ctl Is UltraWinEditors.UltraPictureBox Then
                    CType(ctl, UltraWinEditors.UltraPictureBox).Appearance.ForeColor = Color.Black
                End If
                If TypeOf ctl Is System.Windows.Forms.Label Then
                    Dim label_Renamed As System.Windows.Forms.Label = CType(ctl, System.Windows.Forms.Label)
                    label_Renamed.ForeColor = Color.Black
                    ' Omitting the style argument gives FontStyle.Regular, which removes the
                    ' underline added on enter.
                    label_Renamed.Font = New Font(label_Renamed.Font.FontFamily, label_Renamed.Font.Size)
                End If
            Next ctl
        End If
        If TypeOf sender Is System.Windows.Forms.Label Then
            Dim parentPanel As Panel = CType(CType(sender, Control).Parent, Panel)
            For Each ctl As Control In parentPanel.Controls
                If TypeOf ctl Is UltraWinEditors.UltraPictureBox Then
                    CType(ctl, UltraWinEditors.UltraPictureBox).Appearance.ForeColor = Color.Black
                End If
                If TypeOf ctl Is System.Windows.Forms.Label Then
                    Dim label_Renamed As System.Windows.Forms.Label = CType(ctl, System.Windows.Forms.Label)
                    label_Renamed.ForeColor = Color.Black
                    label_Renamed.Font = New Font(label_Renamed.Font.FontFamily, label_Renamed.Font.Size)
                End If
            Next ctl
        End If
    End Sub

    ''' <summary>
    ''' A click on a caption is resolved to a picture box in the same parent. If that parent held
    ''' several picture boxes, the last one in Controls order would win.
    ''' </summary>
    Private Sub picturepanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraPictureBox2.Click, label1.Click, ultraPictureBox3.Click, label2.Click
        Dim pct As UltraWinEditors.UltraPictureBox = Nothing
        If TypeOf sender Is System.Windows.Forms.Label Then
            For Each ctl As Control In CType(sender, Control).Parent.Controls
                If TypeOf ctl Is UltraWinEditors.UltraPictureBox Then
                    pct = CType(ctl, UltraWinEditors.UltraPictureBox)
                End If
            Next ctl
        ElseIf TypeOf sender Is UltraWinEditors.UltraPictureBox Then
            pct = CType(sender, UltraWinEditors.UltraPictureBox)
        End If
        ' pct stays Nothing when a label's parent has no picture box, and the click is then
        ' ignored.
        If pct IsNot Nothing Then
            Try
                ' The picture box's Tag holds the key of the sample to open. A Nothing Tag makes
                ' ToString throw, and the Catch below reports that the same way as any failure
                ' inside ActivateSampleNode.
                Config.ActivateSampleNode(pct.Tag.ToString(), Me.MdiParent)
            Catch ex As System.Exception
                ' The error text is shown in a message box owned by this form instead of being
                ' rethrown.
                MessageBox.Show(Me, ex.Message)
            End Try
        End If
    End Sub
#End Region

End Class
End Namespace
