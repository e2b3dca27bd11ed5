Public Partial Class WhiteBoardForm
	Public FullFileName As String = Nothing
	''' <summary>
	''' (-1,-1) means no stroke is in progress, and MouseMove draws nothing while either coordinate
	''' is -1.
	''' </summary>
	Private StartingPoint As Point = New Point(-1, -1)
	Private ImageBuffer As Bitmap
	Private g As Graphics
	Private OriginalSize As Size

	Sub New()
		InitializeComponent()
	End Sub

	Public ReadOnly Property PictureBox() As PictureBox
		Get
			Return Me.pictureBox1
		End Get
	End Property

	Private Sub WhiteBoardUltraToolbarsManager_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles ultraToolbarsManager1.ToolClick

		Select Case e.Tool.Key
			Case "Save"
				Me.SaveDocument()

			Case "Copy"
				Clipboard.SetDataObject(Me.pictureBox1.Image)

			Case "Paste"
				'Get the bitmap from the clipboad.
				Dim bm As Bitmap = CType(Clipboard.GetDataObject().GetData(GetType(Bitmap)), Bitmap)
				' The clipboard holds no bitmap, so the picture is left unchanged.
				If bm Is Nothing Then
					Exit Sub
				End If
				Me.SetImage(bm)

			Case "Clear"
				If g IsNot Nothing Then g.Dispose()
				g = Graphics.FromImage(ImageBuffer)
				g.Clear(Color.White)
				Me.pictureBox1.Refresh()

		End Select
	End Sub

	Private Sub SaveDocument()
		If Me.FullFileName IsNot Nothing Then
			Me.Save(FullFileName)
		Else
			' The window caption is offered as the default file name.
			saveFileDialog1.FileName = Me.Text
			If saveFileDialog1.ShowDialog() = DialogResult.OK Then
				Me.Save(saveFileDialog1.FileName)
			End If
		End If
	End Sub

	Private Sub Save(ByVal FileName As String)
		' Once set, later saves write to this path without showing the dialog.
		FullFileName = FileName
		pictureBox1.Image.Save(FileName)
		Dim fi As System.IO.FileInfo = New System.IO.FileInfo(FileName)

#Region "#addmru"
		' The form must be a child of a MainForm, otherwise DirectCast throws.
		Dim MruList As Infragistics.Win.UltraWinToolbars.ListTool = CType(DirectCast(Me.MdiParent, MainForm).ultraToolbarsManager1.Tools("MRUList"), Infragistics.Win.UltraWinToolbars.ListTool)
		' A path already in the list is not added again and keeps its position. New paths go to
		' the top.
		If MruList.ListToolItems.Exists(fi.FullName) = False Then
			MruList.ListToolItems.Insert(0, fi.FullName, fi.Name)
		End If
#End Region

		Me.Text = GetShortFileName(fi.FullName)
	End Sub

	Private Function GetShortFileName(ByVal FileName As String) As String
		' For example, "C:\pics\sketch.bmp" gives start 8 and last 14, returning "sketch".
		Dim start As Integer = FileName.LastIndexOf("\") + 1
		Dim last As Integer = FileName.LastIndexOf(".")
		If last < start Then
			last = FileName.Length
		End If
		Return FileName.Substring(start, last - start)
	End Function

	''' <summary>
	''' The point to begion drwaing at when the user starts drawing by moving the mouse while holding down a mouse button in the picture box.
	''' </summary>
	''' <remarks></remarks>
	Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pictureBox1.MouseDown
		StartingPoint = New Point(e.X, e.Y)
	End Sub

	''' <summary>
	''' Sets StartingPoint to some place within the client area of the form to indicate that drawing is done.
	''' </summary>
	''' <remarks></remarks>
	Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pictureBox1.MouseUp
		StartingPoint = New Point(-1, -1)
	End Sub

	''' <summary>
	''' Draw a line between each mouse move.
	''' </summary>
	''' <remarks>The line is drawn from 1 point to another for as long as the user is moving the mouse.
	''' After each movement of the mouse, I invalidate a bounding rectangle so that 
	''' OnPaint knows what area of the picture box to recalcuate.</remarks>
	Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pictureBox1.MouseMove
		Dim colorPicker As Infragistics.Win.UltraWinToolbars.PopupColorPickerTool = Nothing

		Try
			If StartingPoint.X <> -1 AndAlso StartingPoint.Y <> -1 Then
				If g IsNot Nothing Then g.Dispose()
				g = Graphics.FromImage(ImageBuffer)

				If e.Button = System.Windows.Forms.MouseButtons.Left Then
					colorPicker = CType(ultraToolbarsManager1.Tools("ForeColor"), Infragistics.Win.UltraWinToolbars.PopupColorPickerTool)
				ElseIf e.Button = System.Windows.Forms.MouseButtons.Right Then
					colorPicker = CType(ultraToolbarsManager1.Tools("Secondary Color"), Infragistics.Win.UltraWinToolbars.PopupColorPickerTool)
				Else
					Exit Sub
				End If

			Else
				Exit Sub
			End If

			Dim thickness As Integer = 0
			Dim linePen As Pen
			' The Tag starts as the String "1" set in the designer, but picking a thickness stores
			' an Integer, so both forms must be read here.
			If TypeOf ultraToolbarsManager1.Tools("Line Thickness").SharedProps.Tag Is String Then
				thickness = Integer.Parse(CStr(ultraToolbarsManager1.Tools("Line Thickness").SharedProps.Tag))
				linePen = New Pen(colorPicker.SelectedColor, CType(thickness, Single))
			Else
				thickness = CInt(CSng(CInt(ultraToolbarsManager1.Tools("Line Thickness").SharedProps.Tag)))
				linePen = New Pen(colorPicker.SelectedColor, CType(thickness, Single))
			End If

			g.DrawLine(linePen, Me.StartingPoint.X, Me.StartingPoint.Y, e.X, e.Y)
			linePen.Dispose()

			'{ Add the following lines to make sure the PictureBox is fully refreshed.
			Dim minX As Integer = Math.Min(Me.StartingPoint.X, e.X)
			Dim maxX As Integer = Math.Max(Me.StartingPoint.X, e.X)
			Dim minY As Integer = Math.Min(Me.StartingPoint.Y, e.Y)
			Dim maxY As Integer = Math.Max(Me.StartingPoint.Y, e.Y)
			Dim ir As Rectangle = Rectangle.FromLTRB(minX, minY, maxX, maxY)
			' Inflate by the pen width so the edges of a thick line are repainted too, e.g. from
			' (10,20) to (30,25) with thickness 3 the rectangle grows to (7,17)-(33,28).
			ir.Inflate(thickness, thickness)
			Me.pictureBox1.Invalidate(ir)
			'}

			StartingPoint = New Point(e.X, e.Y)


		Catch ex As Exception
			MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK)
			' Reset the start point so that after an error the stroke ends, rather than failing
			' again on every mouse move.
			StartingPoint = New Point(-1, -1)
		End Try

	End Sub

	Public Sub SetImage(ByVal Image As Bitmap)
		' Changing the client size can raise the resize handler, which rebuilds ImageBuffer. The
		' pasted bitmap is assigned afterwards so that it becomes the buffer.
		Me.ClientSize = Image.Size
		ImageBuffer = Image
		Me.pictureBox1.Image = ImageBuffer
	End Sub

	''' <summary>
	''' When the user resizes the form larger, expand the ImageBuffer and PictureBox accordingly.
	''' When the form is resized smaller, will have no effect on ImageBuffer and the PictureBox.
	''' </summary>
	''' <param name="sender"></param>
	''' <param name="e"></param>
	''' <remarks></remarks>
	Private Sub PictureBox1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles pictureBox1.Resize
		' A minimized form gives the picture box a zero size, and a Bitmap cannot be created with
		' a zero width or height.
		If Me.pictureBox1.Width < 1 OrElse Me.pictureBox1.Height < 1 Then
			Return
		End If

		' The buffer only grows. When the form shrinks, the larger bitmap is kept, so drawing
		' outside the visible area is not lost.
		If Me.ClientSize.Width <= Me.OriginalSize.Width AndAlso Me.ClientSize.Height <= Me.OriginalSize.Height Then
			Return
		End If
		' OriginalSize holds the largest client size seen so far, which the check above compares
		' against.
		Me.OriginalSize = New Size(Math.Max(Me.OriginalSize.Width, Me.ClientSize.Width), Math.Max(Me.OriginalSize.Height, Me.ClientSize.Height))
		'Keep the existing contents for later use before replacing them.
		Dim temp As Bitmap = Me.ImageBuffer
		'Replace the existing ImageBuffer by a new substitute.
		Me.ImageBuffer = New Bitmap(Math.Max(Me.pictureBox1.Width, If(temp Is Nothing, 0, temp.Width)), Math.Max(Me.pictureBox1.Height, If(temp Is Nothing, 0, temp.Height)))

		If Me.g IsNot Nothing Then Me.g.Dispose()
		Me.g = Graphics.FromImage(Me.ImageBuffer)
		'Clear the new ImageBuffer in case we will not draw something in a portion of it.
		Me.g.Clear(Color.White)
		If temp IsNot Nothing Then
			'The new image buffer is at least as large as the previous image in both directions.
			Me.g.DrawImage(temp, New Rectangle(0, 0, temp.Width, temp.Height))
		End If

		Me.pictureBox1.Image = Me.ImageBuffer
	End Sub

	''' <summary>
	''' Indicates if then draw item is selected
	''' </summary>
	''' <remarks>If the is, it will be painte a special color.</remarks>
	Private Sub LineThicknessListBox_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles listBox1.DrawItem
		Dim isSelected As Boolean = ((e.State And DrawItemState.Selected) <> 0)

		e.DrawBackground()

		Dim thickness As Integer = Integer.Parse(listBox1.Items(e.Index).ToString())

		Dim lineColor As Color
		If isSelected Then
			lineColor = SystemColors.HighlightText
		Else
			lineColor = SystemColors.WindowText
		End If

		' Row index 0 draws a 1-pixel line and row 9 a 10-pixel line, matching the thickness
		' stored on selection.
		Dim linePen As New Pen(lineColor, CType(e.Index + 1, System.Single))

		' For example, a row with Top 40 and Height 15 gives 47.5, which CInt rounds to 48.
		Dim y As Integer = CInt((e.Bounds.Height / 2.0) + e.Bounds.Top)
		Dim p1 As New Point(5, y)
		Dim p2 As New Point(e.Bounds.Right - 5, y)
		e.Graphics.DrawLine(linePen, p1, p2)

		linePen.Dispose()
	End Sub

	''' <summary>
	''' This is used to get the line thickness and also close the popup.
	''' </summary>
	''' <remarks>In this event we set the text on the popupcontrolcontainertool, to the selected line thickness. 
	''' The text is displayed because the tool's DisplayStyle is set to TextOnlyAlways.</remarks>
	Private Sub LineThicknessListBox_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles listBox1.MouseUp
		Dim popupControlContainerTool As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = CType(ultraToolbarsManager1.Tools("Line Thickness"), Infragistics.Win.UltraWinToolbars.PopupControlContainerTool)
		popupControlContainerTool.SharedProps.Caption = My.Resources.LineThickness & (listBox1.SelectedIndex + 1).ToString

		'The +1 is added since the list index is 0 based, but the line thickness starts at 1.
		popupControlContainerTool.SharedProps.Tag = listBox1.SelectedIndex + 1
		popupControlContainerTool.ClosePopup()

	End Sub

	'This is used to get the line thickness and also close the popup
	Private Sub LineThicknessListBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles listBox1.KeyDown
		If e.KeyCode = Keys.Enter Then
			Dim popupControlContainerTool As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = CType(ultraToolbarsManager1.Tools("Line Thickness"), Infragistics.Win.UltraWinToolbars.PopupControlContainerTool)
			popupControlContainerTool.SharedProps.Caption = My.Resources.LineThickness & CStr(listBox1.SelectedIndex + 1)
			'The +1 is added since the list index is 0 based, but the line thickness starts at 1.
			popupControlContainerTool.SharedProps.Tag = listBox1.SelectedIndex + 1
			popupControlContainerTool.ClosePopup()
		End If
	End Sub

End Class
