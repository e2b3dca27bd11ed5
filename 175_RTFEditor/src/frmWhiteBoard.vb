' A whiteboard MDI child form where dragging the mouse over the picture box draws line segments
' into a bitmap buffer that the box displays. Each segment uses the "ForeColor" picker for the
' left button or "Secondary Color" for the right, with the width taken from the "Line Thickness"
' tool's Tag. Mouse down records a start point, each move draws from it to the cursor and advances
' it, and mouse up resets it to (-1,-1). Toolbar clicks save, copy, paste or clear the buffer, and
' saving adds the file to the parent form's MRU list.
Imports System.IO
Imports Infragistics.Win.UltraWinToolbars

Public Class frmWhiteBoard
    ''' <summary>
    ''' When True, SaveDocument writes straight to the path held in the caption without showing a
    ''' dialog. Only Save sets it.
    ''' </summary>
    Public HasFileName As Boolean

    ''' <summary>
    ''' (-1,-1) means no stroke is in progress, and MouseMove returns at once while it holds.
    ''' </summary>
    Private StartingPoint As New Point(-1, -1)
    ''' <summary>
    ''' The bitmap that strokes are drawn into. It is also PictureBox1.Image after SetImage or a
    ''' resize, so invalidating the box shows new strokes.
    ''' </summary>
    Private ImageBuffer As Bitmap
    ''' <summary>
    ''' Shared Graphics on the buffer, disposed and recreated before each use.
    ''' </summary>
    Private g As Graphics


    Private Sub WhiteBoardUltraToolbarsManager_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles WhiteBoardUltraToolbarsManager.ToolClick
        Select Case e.Tool.Key
            Case "Save"
                SaveDocument()
            Case "Copy"
                Clipboard.SetDataObject(PictureBox1.Image, True)
            Case "Paste"
                Dim tmpImage As Bitmap
                ' GetData gives Nothing when the clipboard holds no bitmap, and the current image
                ' is then kept.
                tmpImage = Clipboard.GetDataObject.GetData(GetType(Bitmap))
                If tmpImage Is Nothing Then Return
                SetImage(tmpImage)
            Case "Clear"
                If g IsNot Nothing Then g.Dispose()
                ' Paints the whole buffer white, then Refresh repaints the box that displays it.
                g = Graphics.FromImage(ImageBuffer)
                g.Clear(Color.White)
                g.Dispose()
                PictureBox1.Refresh()
        End Select
    End Sub

    Private Sub SaveDocument()
        ' The caption doubles as the file path once a save has succeeded.
        If HasFileName = True Then
            Save(Text)
        Else
            ' The dialog is prefilled with the caption. Cancelling changes nothing.
            SaveFileDialog1.FileName = Text
            If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
                Save(SaveFileDialog1.FileName)
            End If
        End If
    End Sub

    Private Sub Save(ByVal FileName As String)
        PictureBox1.Image.Save(FileName)
        Dim tmpFileInfo As New FileInfo(FileName)
        Dim tmpMRUList As ListTool
        ' Requires the form to be an MDI child of frmMain, or the cast throws.
        tmpMRUList = DirectCast(DirectCast(MdiParent, frmMain).MainUltraToolbarsManager.Tools("MRUList"), ListTool)
        ' The full path is the item key, so saving the same file again adds no duplicate. New
        ' entries go first and show only the file name.
        If tmpMRUList.ListToolItems.Exists(tmpFileInfo.FullName) = False Then
            tmpMRUList.ListToolItems.Insert(0, tmpFileInfo.FullName, tmpFileInfo.Name)
        End If
        ' Later saves overwrite this path without asking.
        Text = tmpFileInfo.FullName
        HasFileName = True
    End Sub

    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown
        StartingPoint = New Point(e.X, e.Y)
    End Sub

    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        StartingPoint = New Point(-1, -1)
    End Sub

    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        Try
            If StartingPoint.X = -1 Or StartingPoint.Y = -1 Then Return

            If g IsNot Nothing Then g.Dispose()
            g = Graphics.FromImage(ImageBuffer)
            Dim tmpColorPickerTool As Infragistics.Win.UltraWinToolbars.PopupColorPickerTool

            ' Any other button leaves without drawing.
            If e.Button = Windows.Forms.MouseButtons.Left Then
                tmpColorPickerTool = DirectCast(WhiteBoardUltraToolbarsManager.Tools("ForeColor"), Infragistics.Win.UltraWinToolbars.PopupColorPickerTool)
            ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
                tmpColorPickerTool = DirectCast(WhiteBoardUltraToolbarsManager.Tools("Secondary Color"), Infragistics.Win.UltraWinToolbars.PopupColorPickerTool)
            Else
                Return
            End If

            ' The Tag holds the selected list index plus one, as set by the list box handlers.
            Dim tmpLineThickness As Single = CType(Me.WhiteBoardUltraToolbarsManager.Tools("Line Thickness").SharedProps.Tag, Single)
            Dim tmpPen As New Pen(tmpColorPickerTool.SelectedColor, CType(tmpLineThickness, Single))

            g.DrawLine(tmpPen, StartingPoint.X, StartingPoint.Y, e.X, e.Y)
            tmpPen.Dispose()

            ' These lines compute the segment's bounding box. For example, (10,20) to (4,25) gives
            ' 4,20 to 10,25, and Inflate widens it to 3,19 to 11,26, so only that area is
            ' repainted.
            Dim X1 As Integer = Math.Min(StartingPoint.X, e.X)
            Dim X2 As Integer = Math.Max(StartingPoint.X, e.X)
            Dim Y1 As Integer = Math.Min(StartingPoint.Y, e.Y)
            Dim Y2 As Integer = Math.Max(StartingPoint.Y, e.Y)

            Dim tmpRectangle As Rectangle = Rectangle.FromLTRB(X1, Y1, X2, Y2)
            tmpRectangle.Inflate(1, 1)
            PictureBox1.Invalidate(tmpRectangle)

            ' Advancing the start point makes the next move continue the stroke from here.
            StartingPoint = New Point(e.X, e.Y)

        Catch ex As Exception
            MsgBox(ex.Message, , "Error")
            ' An error ends the stroke, so later moves stop repeating it until the next press.
            StartingPoint = New Point(-1, -1)
        End Try
    End Sub

    Public Sub SetImage(ByVal Image As Bitmap)
        ClientSize = Image.Size
        ' The given bitmap becomes the drawing target, so strokes go onto it.
        ImageBuffer = Image
        PictureBox1.Image = ImageBuffer
    End Sub

    ''' <summary>
    ''' The largest client size handled so far. Shadows hides a base member with the same name.
    ''' </summary>
    Private Shadows OldClientSize As Size
    Private Sub PictureBox1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.Resize
        ' A minimized form reports zero size, and a zero-sized Bitmap cannot be created.
        If PictureBox1.Width < 1 Or PictureBox1.Height < 1 Then Return

        ' The buffer is only rebuilt when a dimension grows. Going from 300x200 to 250x260
        ' rebuilds it and records 250x260, while shrinking keeps the buffer so off-screen drawing
        ' survives.
        If ClientSize.Width <= OldClientSize.Width And ClientSize.Height <= OldClientSize.Height Then
        Else
            OldClientSize = ClientSize

            ' The old buffer is kept while ImageBuffer is replaced. Its drawing is then drawn at
            ' the top-left of the new white buffer.
            Dim tmpOldBuffer As Bitmap = ImageBuffer
            ImageBuffer = New Bitmap(PictureBox1.Width, PictureBox1.Height)
            If g IsNot Nothing Then g.Dispose()
            g = Graphics.FromImage(ImageBuffer)
            g.Clear(Color.White)

            If tmpOldBuffer IsNot Nothing Then
                g.DrawImage(tmpOldBuffer, New Rectangle(0, 0, tmpOldBuffer.Width, tmpOldBuffer.Height))
            End If

            PictureBox1.Image = ImageBuffer
            ' The old bitmap is disposed only after the box has switched to the new one.
            If tmpOldBuffer IsNot Nothing Then tmpOldBuffer.Dispose()
        End If
    End Sub

    Private Sub LineThicknessListBox_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles LineThicknessListBox.DrawItem
        ' A nonzero masked state converts to True.
        Dim HasFocus As Boolean = CType(e.State And DrawItemState.Selected, Boolean)

        e.DrawBackground()

        ' Items must be integer text or Parse throws, yet the pen width comes from the index plus
        ' one.
        Dim Thickness As Integer = Integer.Parse(LineThicknessListBox.Items(e.Index).ToString())

        Dim LineColor As Color
        If HasFocus Then
            LineColor = SystemColors.HighlightText
        Else
            LineColor = SystemColors.WindowText
        End If
        Dim tmpPen As New Pen(LineColor, CType(e.Index + 1, Single))

        ' The preview line sits at the item's vertical middle, inset 5 pixels from each side.
        Dim Y As Integer = CType(e.Bounds.Height / 2 + e.Bounds.Top, Integer)
        Dim P1 As New Point(5, Y)
        Dim P2 As New Point(e.Bounds.Right - 5, Y)
        e.Graphics.DrawLine(tmpPen, P1, P2)
        tmpPen.Dispose()
    End Sub

    Private Sub LineThicknessListBox_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LineThicknessListBox.MouseUp
        Dim tmpPopupControlContainerTool As PopupControlContainerTool = DirectCast(Me.WhiteBoardUltraToolbarsManager.Tools("Line Thickness"), PopupControlContainerTool)

        ' With no selection the index is -1, which yields 0 here.
        tmpPopupControlContainerTool.SharedProps.Caption = My.Resources.LineThickness & CType(LineThicknessListBox.SelectedIndex + 1, String)

        tmpPopupControlContainerTool.SharedProps.Tag = LineThicknessListBox.SelectedIndex + 1
        tmpPopupControlContainerTool.ClosePopup()
    End Sub

    Private Sub LineThicknessListBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LineThicknessListBox.KeyDown
        ' Enter commits the choice the same way a mouse click does.
        If e.KeyCode = Keys.Enter Then
            Dim tmpPopupControlContainerTool As PopupControlContainerTool = DirectCast(Me.WhiteBoardUltraToolbarsManager.Tools("Line Thickness"), PopupControlContainerTool)

            tmpPopupControlContainerTool.SharedProps.Caption = My.Resources.LineThickness & CType(LineThicknessListBox.SelectedIndex + 1, String)

            tmpPopupControlContainerTool.SharedProps.Tag = LineThicknessListBox.SelectedIndex + 1
            tmpPopupControlContainerTool.ClosePopup()
        End If
    End Sub

End Class
