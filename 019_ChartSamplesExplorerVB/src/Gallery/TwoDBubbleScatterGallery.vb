' Gallery form showing two preview images, each grouped with a label inside its own panel, that
' opens a chart sample when either one is clicked. Hovering over an image or a label turns every
' picture box and label in that panel blue and underlines the labels. Leaving restores black text
' and a regular font. A click finds the panel's picture box and passes its Tag, with the MDI
' parent, to Config.ActivateSampleNode. Both preview images are loaded from Config.ImagePath when
' the form loads.
Namespace Gallery
Partial Public Class TwoDBubbleScatterGallery
	''' <summary>
	''' Initializes a new instance of the <see cref="TwoDBubbleScatterGallery"/> class.
	''' </summary>
	Public Sub New()
		InitializeComponent()
	End Sub

  Private Sub picturepanel_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraPictureBox2.MouseEnter, label10.MouseEnter, ultraPictureBox1.MouseEnter, label1.MouseEnter
    Cursor = Cursors.Hand
    ' The Is comparison matches the exact runtime type, so a subclass of UltraPictureBox or Label
    ' is ignored. The sender's parent is cast to Panel, so the cast throws if the sender sits in
    ' another kind of container.
    If sender.[GetType]() Is GetType(Infragistics.Win.UltraWinEditors.UltraPictureBox) Then
      Dim panel As Panel = CType(DirectCast(sender, Control).Parent, Panel)

      For Each ctrl As Control In panel.Controls
        If ctrl.[GetType]() Is GetType(Infragistics.Win.UltraWinEditors.UltraPictureBox) Then
          CType(ctrl, Infragistics.Win.UltraWinEditors.UltraPictureBox).Appearance.ForeColor = Color.Blue
        End If
        ' The Label should be underlined 
        If ctrl.[GetType]() Is GetType(Label) Then
          Dim lb As Label = CType(ctrl, Label)
          lb.ForeColor = Color.Blue
          lb.Font = New Font(lb.Font.FontFamily, lb.Font.Size, FontStyle.Underline)
        End If
      Next
    End If

    ' This branch does the same as the picture box branch, so hovering either member of a pair
    ' highlights the whole pair.
    If sender.[GetType]() Is GetType(Label) Then
      Dim panel As Panel = CType(DirectCast(sender, Control).Parent, Panel)

      For Each ctrl As Control In panel.Controls
        If ctrl.[GetType]() Is GetType(Infragistics.Win.UltraWinEditors.UltraPictureBox) Then
          CType(ctrl, Infragistics.Win.UltraWinEditors.UltraPictureBox).Appearance.ForeColor = Color.Blue
        End If
        If ctrl.[GetType]() Is GetType(Label) Then
          Dim lb As Label = CType(ctrl, Label)
          lb.ForeColor = Color.Blue
          lb.Font = New Font(lb.Font.FontFamily, lb.Font.Size, FontStyle.Underline)
        End If
      Next
    End If
  End Sub

  Private Sub picturepanel_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraPictureBox2.MouseLeave, label10.MouseLeave, ultraPictureBox1.MouseLeave, label1.MouseLeave
    Cursor = Cursors.[Default]
    If sender.[GetType]() Is GetType(Infragistics.Win.UltraWinEditors.UltraPictureBox) Then
      Dim panel As Panel = CType(DirectCast(sender, Control).Parent, Panel)

      For Each ctrl As Control In panel.Controls
        If ctrl.[GetType]() Is GetType(Infragistics.Win.UltraWinEditors.UltraPictureBox) Then
          CType(ctrl, Infragistics.Win.UltraWinEditors.UltraPictureBox).Appearance.ForeColor = Color.Black
        End If
        If ctrl.[GetType]() Is GetType(Label) Then
          Dim lb As Label = CType(ctrl, Label)
          lb.ForeColor = Color.Black
          ' This Font constructor takes no style argument, so it gives a regular font and removes
          ' the underline added on MouseEnter.
          lb.Font = New Font(lb.Font.FontFamily, lb.Font.Size)
        End If
      Next
    End If

    If sender.[GetType]() Is GetType(Label) Then
      Dim panel As Panel = CType(DirectCast(sender, Control).Parent, Panel)

      For Each ctrl As Control In panel.Controls
        If ctrl.[GetType]() Is GetType(Infragistics.Win.UltraWinEditors.UltraPictureBox) Then
          CType(ctrl, Infragistics.Win.UltraWinEditors.UltraPictureBox).Appearance.ForeColor = Color.Black
        End If
        If ctrl.[GetType]() Is GetType(Label) Then
          Dim lb As Label = CType(ctrl, Label)
          lb.ForeColor = Color.Black
          lb.Font = New Font(lb.Font.FontFamily, lb.Font.Size)
        End If
      Next
    End If
  End Sub

  Private Sub picturepanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraPictureBox2.Click, label10.Click, ultraPictureBox1.Click, label1.Click
    Dim picbox As Infragistics.Win.UltraWinEditors.UltraPictureBox = Nothing
    If sender.[GetType]() Is GetType(Label) Then
      ' Every sibling picture box overwrites picbox, so if a panel holds several, the last one in
      ' Controls order wins. If there is none, picbox stays Nothing and the click does nothing.
      For Each ctrl As Control In DirectCast(sender, Control).Parent.Controls
        If ctrl.[GetType]() Is GetType(Infragistics.Win.UltraWinEditors.UltraPictureBox) Then
          picbox = CType(ctrl, Infragistics.Win.UltraWinEditors.UltraPictureBox)
        End If
      Next
    ElseIf sender.[GetType]() Is GetType(Infragistics.Win.UltraWinEditors.UltraPictureBox) Then
      picbox = CType(sender, Infragistics.Win.UltraWinEditors.UltraPictureBox)
    End If

    If picbox IsNot Nothing Then
      Try
        ' Tag must hold the sample key. A Tag of Nothing makes ToString throw, and the Catch shows
        ' that error in a message box, just as it does for any failure from ActivateSampleNode.
        Config.ActivateSampleNode(picbox.Tag.ToString(), Me.MdiParent)
      Catch ex As Exception
        MessageBox.Show(Me, ex.Message)
      End Try
    End If
  End Sub

    Private Sub TwoDBubbleScatterGallery_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' The path is Config.ImagePath followed by a forward-slash relative path, for example
        ' ImagePath & "/Gallery/Bubble.png".
        Me.ultraPictureBox2.Image = System.Drawing.Image.FromFile(Config.ImagePath & "/Gallery/Bubble.png")
        Me.ultraPictureBox1.Image = System.Drawing.Image.FromFile(Config.ImagePath & "/Gallery/Scatter.png")
    End Sub
End Class
End Namespace
