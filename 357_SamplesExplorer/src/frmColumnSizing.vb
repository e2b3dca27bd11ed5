Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win

Namespace SamplesExplorer
Public Class frmColumnSizing
    Implements ISamplesBase
    ' state vars and class for column resizing:
    Private m_bResizing As Boolean
    Private m_clsColumnResizingInfo As New ColumnResizeInfo
    Private m_bIsInColResizeArea As Boolean = False
    Private oldLayoutStream As System.IO.MemoryStream
    ''' <summary>
    ''' Holds one drag's state: the column, the screen point of the press and the column's width at
    ''' that moment.
    ''' </summary>
    Private Class ColumnResizeInfo
        Dim m_origin As Point
        Dim m_objColumn As UltraGridColumn
        Dim m_nInitialWidth As Integer
        Public Sub New()

        End Sub

        Public Property Origin() As Point
            Get
                Return m_origin
            End Get
            Set(ByVal Value As Point)
                m_origin = Value
            End Set
        End Property

        Public Property Column() As UltraGridColumn
            Get
                Return m_objColumn
            End Get
            Set(ByVal Value As UltraGridColumn)
                m_objColumn = Value
            End Set
        End Property

        Public Property InitialWidth() As Integer
            Get
                Return m_nInitialWidth
            End Get
            Set(ByVal Value As Integer)
                m_nInitialWidth = Value
            End Set
        End Property
    End Class


    Private Sub frmColumnSizing_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        gridColumnSizing.DataSource = (New InvoiceData("")).Customers_Invoice_Detail
        Me.gridColumnSizing.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        ' Setting Checked raises CheckedChanged, which replaces the Free sizing set in
        ' InitializeLayout with Default. The mouse handlers below stay idle until this box is
        ' cleared.
        Me.chkDefaultColumnSizing.Checked = True

        Me.oldLayoutStream = New System.IO.MemoryStream()
    End Sub

    Public Sub HideMe() Implements ISamplesBase.HideMe
        Me.Hide()
    End Sub

    Public Sub ShowMe(ByVal owner As System.Windows.Forms.Form) Implements ISamplesBase.ShowMe
        If Not owner Is Nothing Then
            'parent window
            Me.Owner = owner
        End If

        Me.Show()

        ' enable close by ESC key
        Me.CancelButton = btnTitle
        Me.MaximizeBox = True
    End Sub

    ReadOnly Property Description() As String
        Get
            Return "The normal behavior for the Ultragrid during the resizing of columns is to render a vertical bar and defer sizing the column until you release the mouse much like the behavior of the Microsoft Listview control. There may be times, however, when you want to have the column size dynamically as you drag the mouse."
        End Get
    End Property

    ReadOnly Property SampleName() As String
        Get
            Return "Immediate Column Sizing"
        End Get
    End Property

    ReadOnly Property PreviewPicture() As System.Drawing.Image
        Get
            Dim szPath As String = "\Previews\grid.png"
            Return Image.FromFile(clsSamplesPath.GraphicsPath & szPath)
        End Get
    End Property

    ReadOnly Property SampleType() As Constants_SampleType
        Get
            Return Constants_SampleType.SampleType_Extensibility
        End Get
    End Property

    Private Sub frmColumnSizing_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize
        ' Minimized sizes are too small for these bounds, so layout is skipped.
        If Me.WindowState = FormWindowState.Minimized Then
            Exit Sub
        End If

        With gridColumnSizing
            ' The grid sits 1 pixel below the panel, with 30 pixels taken off the form's width and
            ' height. For example, an 800x600 form with a 100-pixel panel gives a grid at y 101,
            ' 770 wide and 469 high.
            .SetBounds(0, Panel1.Height + 1, Me.Width - 30, Me.Height - Panel1.Height - 1 - 30)
        End With
    End Sub

    Private Sub chkEnableAlphaBlending_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEnableAlphaBlending.CheckedChanged
        If Me.chkEnableAlphaBlending.Checked = True Then

            Dim strNewGraphicPath As String = clsSamplesPath.GraphicsPath


            With gridColumnSizing.DisplayLayout.Appearance
                .ImageBackground = Image.FromFile(strNewGraphicPath & "/Backgrounds/" & "nasa_saturn_montage.jpg")
                .ImageBackgroundOrigin = ImageBackgroundOrigin.Form
                .ImageBackgroundStyle = ImageBackgroundStyle.Tiled
            End With

            ' Blending is switched on only after a background image is set. Unchecking switches it
            ' off before the image is removed.
            Me.gridColumnSizing.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Optimized
        Else
            Me.gridColumnSizing.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
            Dim oldImage As Image = gridColumnSizing.DisplayLayout.Appearance.ImageBackground
            gridColumnSizing.DisplayLayout.Appearance.ImageBackground = Nothing
            If Not oldImage Is Nothing Then oldImage.Dispose()

        End If
    End Sub

    Private Sub gridColumnSizing_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles gridColumnSizing.InitializeLayout
        ' turn on column sizing by the user
        e.Layout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.Free

        e.Layout.Override.AllowColMoving = AllowColMoving.NotAllowed

        ' set up header and cell appearance
        e.Layout.Override.RowAppearance.BackColorAlpha = Alpha.Transparent
        e.Layout.Override.RowAlternateAppearance.BackColorAlpha = Alpha.Transparent

        ' 192 out of 255 leaves cells and headers about three-quarters opaque, so the background
        ' picture shows through.
        e.Layout.Override.CellAppearance.AlphaLevel = CType(192, Short)
        e.Layout.Override.CellAppearance.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel

        e.Layout.Override.HeaderAppearance.AlphaLevel = CType(192, Short)
        e.Layout.Override.HeaderAppearance.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel

    End Sub

    Private Sub chkDefaultColumnSizing_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDefaultColumnSizing.CheckedChanged
        If chkDefaultColumnSizing.Checked Then
            gridColumnSizing.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.Default
        Else
            ' With built-in sizing turned off, only the MouseDown, MouseMove and MouseUp handlers
            ' resize columns, so the two mechanisms never act at once.
            gridColumnSizing.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        End If
    End Sub

    Private Sub gridColumnSizing_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gridColumnSizing.MouseDown
        If chkDefaultColumnSizing.Checked Then Return

        '/ make sure we're still over a column header
        If False = m_bIsInColResizeArea Then Return

        ' Clearing the flag before the lookup means a failed lookup leaves no drag active.
        Me.m_bResizing = False

        Dim col As UltraGridColumn = GetColumnAtCursorPos()

        If col Is Nothing Then Return


        ' turn on resizing mode
        Me.m_bResizing = True

        ' simulate the initial mouse down. We need to do this ourselves
        ' since this event happens quickly and we can lose the initial
        ' position of the mouse
        '
        Me.m_clsColumnResizingInfo.Column = col
        ' Origin is kept in screen coordinates, like Cursor.Position in MouseMove, so the delta
        ' needs no conversion even if the grid moves.
        Me.m_clsColumnResizingInfo.Origin = Cursor.Position()
        Me.m_clsColumnResizingInfo.InitialWidth = col.Width

        ' change the mouse cursor to the default sizing cursor
        System.Windows.Forms.Cursor.Current = Cursors.SizeWE
    End Sub

    Private Sub gridColumnSizing_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gridColumnSizing.MouseMove
        ' exit if we aren't manually resizing
        If chkDefaultColumnSizing.Checked Then Return

        ' only resize the column when the mouse moves...
        Dim col As UltraGridColumn = Me.GetColumnAtCursorPos()
        If Not col Is Nothing Then
            Dim header As ColumnHeader = col.Header
            Dim headerUI As UIElement = header.GetUIElement()

            ' No UI element exists for a header that is not on screen.
            If headerUI Is Nothing Then Return

            'check if we are resizing, and get a handle to the element
            Dim rect As Rectangle = headerUI.Rect
            Dim ptCursor As New Point
            ptCursor = Cursor.Position
            ptCursor = gridColumnSizing.PointToClient(ptCursor)
            ' The resize zone is 3 pixels either side of the header's right edge, strictly inside
            ' its height. For example, Right = 100 accepts X from 98 to 102.
            If (ptCursor.X > (rect.Right - 3)) And (ptCursor.X < (rect.Right + 3)) And (ptCursor.Y > rect.Top) And (ptCursor.Y < rect.Bottom) Then
                m_bIsInColResizeArea = True
            Else
                m_bIsInColResizeArea = False
            End If

        Else
            Me.m_bIsInColResizeArea = False

        End If

        ' Only outside a drag is the cursor chosen by hover position. During a drag it keeps the
        ' SizeWE cursor set in MouseDown.
        If Me.m_bResizing = False Then
            If True = Me.m_bIsInColResizeArea Then
                System.Windows.Forms.Cursor.Current = Cursors.SizeWE
            Else
                System.Windows.Forms.Cursor.Current = gridColumnSizing.Cursor
            End If
        End If

        If Me.m_bResizing = False Then Return


        ' Get the mouse position
        Dim pt As Point = Cursor.Position()
        ' Figure out the new width based on the inital mouse click position
        ' and the current. Add that width to the starting width.
        '
        Dim delta As Integer = pt.X - Me.m_clsColumnResizingInfo.Origin.X

        ' only change the width if we are increasing or if
        ' we aren't decreasing it to less than 1.
        '
        If Math.Abs(delta) >= Me.m_clsColumnResizingInfo.InitialWidth And delta < 0 Then
            ' A drag left by the starting width or more collapses the column to 1. For example,
            ' an initial width of 80 and a delta of -95 gives 1.
            Me.m_clsColumnResizingInfo.Column.Width = 1

        Else
            ' For example, an initial width of 80 and a drag of 25 pixels right gives 105.
            Me.m_clsColumnResizingInfo.Column.Width = Me.m_clsColumnResizingInfo.InitialWidth + delta

            ' Call refresh on the grid. In normal (non-immediate) sizing, this
            ' provides a nice redraw.
            '
            gridColumnSizing.Refresh()
        End If
    End Sub

    Private Sub gridColumnSizing_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gridColumnSizing.MouseUp
        ' clear out resizing state
        '
        If Me.m_bResizing = False Then Return

        Me.m_bResizing = False
        System.Windows.Forms.Cursor.Current = Cursors.Default
    End Sub


    Private Function GetColumnAtCursorPos() As UltraGridColumn
        Dim ptCursor As New Point
        ptCursor = Cursor.Position
        ptCursor = gridColumnSizing.PointToClient(ptCursor)

        Dim UIE As UIElement
        Dim ptTest As Point = ptCursor
        Dim uiHeader As HeaderUIElement = Nothing


        ' The probe point sits 3 pixels left of the cursor, so a cursor just past a header's right
        ' edge still finds that header and can start a resize.
        ptTest.X = ptCursor.X - 3
        For i As Integer = 1 To 3
            UIE = gridColumnSizing.DisplayLayout.UIElement.ElementFromPoint(ptTest)
            If UIE Is Nothing Then Return Nothing
            uiHeader = UIE.GetAncestor(GetType(HeaderUIElement))
            If Not uiHeader Is Nothing Then Exit For
        Next

        If uiHeader Is Nothing Then Return Nothing

        Dim clsHeader As ColumnHeader = Nothing
        Dim ugColumn As UltraGridColumn = Nothing
        Try
            clsHeader = uiHeader.SelectableItem
            If Not clsHeader Is Nothing Then
                ugColumn = clsHeader.Column
            End If

        Catch
            Debugger.Break()
        End Try

        Return ugColumn
    End Function

    Private Sub gridColumnSizing_BeforeSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeSelectChangeEventArgs) Handles gridColumnSizing.BeforeSelectChange
        ' cancel selection while we are resizing so re don't
        ' highlight a column based on our mouse position
        '
        If Me.m_bResizing Then
            e.Cancel = True
        End If
    End Sub

    Private Sub chkAutoFillToColumn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAutoFillToColumn.CheckedChanged
        Dim isChecked As Boolean = chkAutoFillToColumn.Checked

        ' Unchecking always follows a check, because the box starts unchecked. So Load reads a
        ' layout saved here, with the column widths from before autofill.
        If isChecked Then
            ' remember the old layout
            Me.oldLayoutStream.SetLength(0)
            Me.gridColumnSizing.DisplayLayout.Save(oldLayoutStream)

            ' change the layout to autofill columns to cover the entire client area
            gridColumnSizing.DisplayLayout.AutoFitStyle = AutoFitStyle.ResizeAllColumns
        Else
            ' set back to old layout
            Me.oldLayoutStream.Position = 0

            ' change the layout back
            gridColumnSizing.DisplayLayout.AutoFitStyle = AutoFitStyle.None

            ' load the new layout back in
            Me.gridColumnSizing.DisplayLayout.Load(oldLayoutStream)
        End If
    End Sub

    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub

    'make the window invisible when the user presses the x in the top right corner.
    Private Sub frmColumnSizing_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If TypeOf e Is FormClosingEventArgs AndAlso CType(e, FormClosingEventArgs).CloseReason <> CloseReason.UserClosing Then Return
        ' Closing only hides the form, so the same instance can be shown again through ShowMe.
        e.Cancel = True
        Me.Visible = False
    End Sub


End Class
End Namespace
