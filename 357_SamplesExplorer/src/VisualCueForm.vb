' A borderless, taskbar-less form that draws a thick arrow whose tip sits on a given screen point
' and can fade itself out. The constructor stores orientation, tip, colour and duration, and Show
' routes through ShowArrow, which displays the window without activating it. On Load the form
' sizes and places itself around the tip and, when duration is positive, starts a timer that
' lowers Opacity by 0.1 per tick and closes the form at zero. A mouse click closes it at once, and
' Paint draws the arrow across the client area.
Imports System.Drawing.Drawing2D

Namespace SamplesExplorer
Partial Public Class VisualCueForm
    Inherits System.Windows.Forms.Form
    Friend Declare Auto Function ShowWindow Lib "user32" Alias "ShowWindow" (ByVal hWnd As Integer, ByVal nCmdShow As Integer) As Boolean

    ''' <summary>
    ''' Total fade time in timer units: ten ticks of 0.1 opacity at duration / 10 each, so 2000
    ''' gives a 200 interval and roughly 2000 overall; zero or less means the cue stays until
    ''' clicked.
    ''' </summary>
    Private duration As Integer
    Private timer As New Timer()

    Private orientation As ArrowOrientation
    Private arrowColor As Color = Color.Empty
    Private tipOfArrow As Point

    ''' <summary>
    ''' Length runs along the pointing direction and width across it; CalculateLocationAndSize swaps
    ''' them for horizontal arrows.
    ''' </summary>
    Private Const ARROW_LENGTH As Integer = 50
    Private Const ARROW_WIDTH As Integer = 20

#Region "Constructors"

    Public Sub New(ByVal orientation As ArrowOrientation, ByVal tipOfArrow As Point, ByVal arrowColor As Color, ByVal duration As Integer)
        Me.InitializeComponent()

        Me.Visible = False

        Me.orientation = orientation
        Me.arrowColor = arrowColor
        Me.duration = duration
        Me.tipOfArrow = tipOfArrow

        Me.StartPosition = FormStartPosition.Manual
        Me.ShowInTaskbar = False
        Me.FormBorderStyle = FormBorderStyle.None
        ' Painting the background in the transparency key leaves only the arrow visible on screen.
        Me.TransparencyKey = Me.BackColor
    End Sub

#End Region

#Region "Public members"

    Public Overloads Sub Show()
        Me.ShowArrow()
    End Sub

#End Region

#Region "Private members"

    Private Sub ShowArrow()

        ' Hidden first so the native call performs the actual showing, then Visible is set
        ' afterwards to keep the form's own state in step.
        Me.Visible = False

        'When 'Winxp master color & style' theme is applied the regualr Show throws unhandled exception
        'Instead of the regualr show we call ShowWindow (native API) with SW_SHOWNA (value 8)
        Try
            Dim SW_SHOWNA As Integer = 8
            ShowWindow(Me.Handle.ToInt32(), SW_SHOWNA)
        Catch
            MyBase.Show()
        End Try

        Me.Visible = True

    End Sub

#End Region

#Region "Event handlers"

    Private Sub VisualCueForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        If Me.duration > 0 Then

            ' The smaller the interval, the smoother will be the disappearance
            AddHandler Me.timer.Tick, AddressOf OnTimerTick
            ' Max keeps the interval at least 1: a duration of 5 gives CInt(0.5), which rounds to
            ' 0.
            Me.timer.Interval = Math.Max(1, CInt(duration / 10))
            Me.timer.Enabled = True
        End If

        ' With no border, ClientSize equals Width and Height, so the placement below uses the size
        ' just assigned.
        Me.CalculateLocationAndSize()

        Me.Visible = True
    End Sub

    Private Sub VisualCueForm_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles MyBase.MouseUp
        Me.timer.Enabled = False
        Me.Close()
    End Sub

    Private Sub VisualCueForm_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles MyBase.Paint
        Me.DrawArrow(e.Graphics)
    End Sub

    Private Sub OnTimerTick(ByVal sender As Object, ByVal e As EventArgs)
        ' Each tick removes a tenth of full opacity; the form closes once it reaches zero or
        ' below.
        Me.Opacity -= 0.1
        If Me.Opacity <= 0 Then
            Me.timer.Enabled = False
            Me.Close()
        End If
    End Sub

#End Region

#Region "Helpers"

    Private Sub CalculateLocationAndSize()
        Select Case Me.orientation
            Case ArrowOrientation.Up
                Me.Width = ARROW_WIDTH
                Me.Height = ARROW_LENGTH

                ' Up: the tip is the top centre, so tip (300, 200) puts the form at (290, 200).
                Me.Location = New Point(CInt(Me.tipOfArrow.X - Me.ClientSize.Width / 2), Me.tipOfArrow.Y)
                Exit Select

            Case ArrowOrientation.Right
                Me.Width = ARROW_LENGTH
                Me.Height = ARROW_WIDTH

                ' Right: the tip is the right-middle edge, so tip (300, 200) gives (250, 190).
                Me.Location = New Point(Me.tipOfArrow.X - Me.ClientSize.Width, CInt(Me.tipOfArrow.Y - Me.ClientSize.Height / 2))
                Exit Select

            Case ArrowOrientation.Down
                Me.Width = ARROW_WIDTH
                Me.Height = ARROW_LENGTH

                ' Down: the tip is the bottom centre, so the form sits above it.
                Me.Location = New Point(CInt(Me.tipOfArrow.X - Me.ClientSize.Width / 2), Me.tipOfArrow.Y - Me.ClientSize.Height)
                Exit Select

            Case ArrowOrientation.Left
                Me.Width = ARROW_LENGTH
                Me.Height = ARROW_WIDTH

                ' Left: the tip is the left-middle edge, so the form extends rightwards from it.
                Me.Location = New Point(Me.tipOfArrow.X, CInt(Me.tipOfArrow.Y - Me.ClientSize.Height / 2))
                Exit Select
        End Select

    End Sub

    Private Sub DrawArrow(ByVal grfx As Graphics)
        ' The ArrowAnchor end cap puts the arrowhead on the end point, which is the edge facing
        ' the tip.
        Dim pen As New Pen(Me.arrowColor, 10)
        Try
            pen.EndCap = LineCap.ArrowAnchor

            Dim start As Point
            Dim [end] As Point

            Select Case Me.orientation
                Case ArrowOrientation.Up
                    start = New Point(CInt(Me.ClientRectangle.Width / 2), Me.ClientRectangle.Bottom)
                    [end] = New Point(CInt(Me.ClientRectangle.Width / 2), Me.ClientRectangle.Top)

                    Exit Select

                Case ArrowOrientation.Right
                    start = New Point(0, CInt(Me.ClientRectangle.Height / 2))
                    [end] = New Point(Me.ClientRectangle.Width, CInt(Me.ClientRectangle.Height / 2))

                    Exit Select

                Case ArrowOrientation.Down
                    start = New Point(CInt(Me.ClientRectangle.Width / 2), Me.ClientRectangle.Top)
                    [end] = New Point(CInt(Me.ClientRectangle.Width / 2), Me.ClientRectangle.Bottom)

                    Exit Select

                Case ArrowOrientation.Left
                    start = New Point(Me.ClientRectangle.Width, CInt(Me.ClientRectangle.Height / 2))
                    [end] = New Point(0, CInt(Me.ClientRectangle.Height / 2))

                    Exit Select

                Case Else
                    ' An unrecognised orientation draws nothing; the Finally block still disposes
                    ' the pen.
                    Return
            End Select
            Dim oldSmoothingMode As SmoothingMode = grfx.SmoothingMode
            grfx.SmoothingMode = SmoothingMode.AntiAlias
            grfx.DrawLine(pen, start, [end])
            ' The previous smoothing mode is restored so the shared Graphics is left as it was
            ' found.
            grfx.SmoothingMode = oldSmoothingMode

        Finally
            pen.Dispose()
        End Try
    End Sub

#End Region

End Class
End Namespace
