' Shows a borderless, non-activating window that paints a thick arrow whose tip sits on a given
' screen point, then fades out and closes. The constructor stores the orientation, tip point,
' color and duration. On Load the window is sized and placed from those values, and the fade timer
' starts if a duration is set. Paint draws the arrow, each timer tick lowers Opacity, and a mouse
' click closes the window at once.
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports System.Windows.Forms
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTabControl

Public Class VisualCueForm
    Inherits System.Windows.Forms.Form

    ' Static Routines/Constants - Interop for ShowWindow call.
    Friend Declare Auto Function ShowWindow Lib "user32" ( _
        ByVal hWnd As Integer, _
        ByVal nCmdShow As Integer) As Boolean

    ' Instance variables.
    Private duration As Integer
    ''' <summary>
    ''' Created for every instance, but only wired to OnTimerTick and started in Load when duration
    ''' is positive.
    ''' </summary>
    Private timer As System.Windows.Forms.Timer = New System.Windows.Forms.Timer()
    Private orientation As ArrowOrientation
    Private arrowColor As Color = Color.Empty
    Private tipOfArrow As Point
    ''' <summary>
    ''' Window extent in pixels along the arrow's direction; ARROW_WIDTH is its extent across it.
    ''' </summary>
    Private Const ARROW_LENGTH As Integer = 50
    Private Const ARROW_WIDTH As Integer = 20

    ''' <summary>
    ''' Set instance data.
    ''' </summary>
    Public Sub New(orientation As ArrowOrientation, tipOfArrow As Point, arrowColor As Color, duration As Integer)
        InitializeComponent()
        Me.Visible = False
        Me.orientation = orientation
        Me.arrowColor = arrowColor
        Me.duration = duration
        Me.tipOfArrow = tipOfArrow
        Me.StartPosition = FormStartPosition.Manual
        Me.ShowInTaskbar = False
        Me.FormBorderStyle = FormBorderStyle.None
        ' Unpainted pixels match the transparency key, so only the arrow line is visible and
        ' clickable.
        Me.TransparencyKey = Me.BackColor
    End Sub

    ''' <summary>
    ''' Hides the base Show so callers get a window that appears without taking focus from the
    ''' active window.
    ''' </summary>
    Sub Show()
        Me.ShowArrow()
    End Sub

    Private Sub ShowArrow()
        Me.Visible = False
        Try
            Const SW_SHOWNOACTIVATE As Integer = 8
            ' If this call throws, the fallback below shows the window normally, which does
            ' activate it.
            ShowWindow(Me.Handle.ToInt32(), SW_SHOWNOACTIVATE)
        Catch
            MyBase.Show()
        End Try
        Me.Visible = True
    End Sub

    Private Sub VisualCueForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If (duration > 0) Then
            AddHandler timer.Tick, New EventHandler(AddressOf Me.OnTimerTick)
            ' Ten ticks of 0.1 opacity span the whole duration, so a duration of 2000 gives 200 ms
            ' ticks. Math.Max stops tiny durations such as 4 from giving an interval of 0.
            timer.Interval = Math.Max(1, CInt(duration / 10))
            timer.Enabled = True
        End If
        ' Sizing waits until Load; with no timer (duration zero or less) the arrow stays until
        ' clicked.
        CalculateLocationAndSize()
        Me.Visible = True
    End Sub

    Private Sub VisualCueForm_MouseUp(sender As Object, e As MouseEventArgs) Handles MyBase.MouseUp
        timer.Enabled = False
        Me.Close()
    End Sub

    Private Sub VisualCueForm_Paint(sender As Object, e As PaintEventArgs) Handles MyBase.Paint
        DrawArrow(e.Graphics)
    End Sub

    ''' <summary>
    ''' Uses a timer that has a duration of 10 ticks.  Every time the timer completes, it fades out the form,
    ''' thus making it appear invisible after 10 ticks of the timer.  When the form is done fading, the arrow
    ''' form closes.
    ''' </summary>
    Private Sub OnTimerTick(sender As Object, e As EventArgs)
        ' Opacity starts at full, so it drops below zero after about ten ticks.
        Opacity = Opacity - 0.1
        If Opacity <= 0 Then
            timer.Enabled = False
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Calculates where the ends of the VisualCue arrow should be located, based
    ''' on the target control's size and our orientation.
    ''' </summary>
    Private Sub CalculateLocationAndSize()
        Select Case orientation
            Case ArrowOrientation.Up
                Me.Width = ARROW_WIDTH
                Me.Height = ARROW_LENGTH
                ' With no border, the client size equals the window size. For example, a tip at
                ' (300,100) gives a location of (290,100), putting the tip at the top-center of
                ' the window.
                Me.Location = New Point(CInt(Me.tipOfArrow.X - (Me.ClientSize.Width / 2)), Me.tipOfArrow.Y)
            Case ArrowOrientation.Right
                Me.Width = ARROW_LENGTH
                Me.Height = ARROW_WIDTH
                ' The tip sits at the middle of the right edge: (tip.X-50, tip.Y-10).
                Me.Location = New Point(Me.tipOfArrow.X - Me.ClientSize.Width, CInt(Me.tipOfArrow.Y - (Me.ClientSize.Height / 2)))
            Case ArrowOrientation.Down
                Me.Width = ARROW_WIDTH
                Me.Height = ARROW_LENGTH
                ' The tip sits at the bottom-center, so the window lies above the tip point.
                Me.Location = New Point(CInt(Me.tipOfArrow.X - (Me.ClientSize.Width / 2)), Me.tipOfArrow.Y - Me.ClientSize.Height)
            Case ArrowOrientation.Left
                Me.Width = ARROW_LENGTH
                Me.Height = ARROW_WIDTH
                ' The tip sits at the middle of the left edge, so the window extends right from
                ' it.
                Me.Location = New Point(Me.tipOfArrow.X, CInt(Me.tipOfArrow.Y - (Me.ClientSize.Height / 2)))
        End Select
    End Sub

    ''' <summary>
    ''' Draw the actual arrow, based on the start and end points.
    ''' </summary>
    Private Sub DrawArrow(grfx As Graphics)
        Dim arrowPen As Pen = New Pen(arrowColor, 10)
        Try
            arrowPen.EndCap = LineCap.ArrowAnchor
            Dim startPoint As Point, endPoint As Point
            Select Case orientation
                Case ArrowOrientation.Up
                    ' Lines start at the far edge and end at the tip edge, so the ArrowAnchor end
                    ' cap lands on the tip point.
                    startPoint = New Point(Me.ClientRectangle.Width / 2, Me.ClientRectangle.Bottom)
                    endPoint = New Point(Me.ClientRectangle.Width / 2, Me.ClientRectangle.Top)
                Case ArrowOrientation.Right
                    startPoint = New Point(0, Me.ClientRectangle.Height / 2)
                    endPoint = New Point(Me.ClientRectangle.Width, Me.ClientRectangle.Height / 2)
                Case ArrowOrientation.Down
                    startPoint = New Point(Me.ClientRectangle.Width / 2, Me.ClientRectangle.Top)
                    endPoint = New Point(Me.ClientRectangle.Width / 2, Me.ClientRectangle.Bottom)
                Case ArrowOrientation.Left
                    startPoint = New Point(Me.ClientRectangle.Width, Me.ClientRectangle.Height / 2)
                    endPoint = New Point(0, Me.ClientRectangle.Height / 2)
            End Select
            ' The old mode is restored after drawing, so the Graphics state is left unchanged for
            ' any other painting.
            Dim oldSm As SmoothingMode = grfx.SmoothingMode
            grfx.SmoothingMode = SmoothingMode.AntiAlias
            grfx.DrawLine(arrowPen, startPoint, endPoint)
            grfx.SmoothingMode = oldSm

        Finally
            ' Runs in Finally, so the pen is released even if drawing throws.
            arrowPen.Dispose()
        End Try
    End Sub

End Class

''' <summary>
''' Names the edge of the window where the tip is drawn.
''' </summary>
Public Enum ArrowOrientation
    Up = 0
    Right = 1
    Down = 2
    Left = 3
End Enum
