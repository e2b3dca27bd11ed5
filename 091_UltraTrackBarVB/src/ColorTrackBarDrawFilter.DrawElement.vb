Imports Infragistics.Win
Imports System.Drawing

''' <summary>
''' The drawing half of the filter: paints the track as a colour strip, each column (or row, for a
''' vertical track bar) in the colour of the value at that position.
''' </summary>
Partial Public Class ColorTrackBarDrawFilter

    Public Function DrawElement(ByVal drawPhase As DrawPhase, ByRef drawParams As UIElementDrawParams) As Boolean Implements IUIElementDrawFilter.DrawElement
        ' Only the back colour of the track is replaced; everything else draws as usual.
        If drawPhase <> DrawPhase.BeforeDrawBackColor Then
            Return False
        End If

        Dim rect As Rectangle = drawParams.ElementDrawingRect
        If rect.Width <= 0 OrElse rect.Height <= 0 Then
            Return True
        End If

        Dim horizontal As Boolean = mvarTrackBar.Orientation = Orientation.Horizontal
        Dim length As Integer = If(horizontal, rect.Width, rect.Height)
        Dim range As Integer = mvarTrackBar.MaxValue - mvarTrackBar.MinValue
        For i As Integer = 0 To length - 1
            ' Values run left to right, or bottom to top on a vertical track.
            Dim value As Integer = mvarTrackBar.MinValue + CInt(Math.Round(range * i / Math.Max(1, length - 1)))
            Using pen As New Pen(GetColorFromValue(value))
                If horizontal Then
                    drawParams.Graphics.DrawLine(pen, rect.Left + i, rect.Top, rect.Left + i, rect.Bottom - 1)
                Else
                    drawParams.Graphics.DrawLine(pen, rect.Left, rect.Bottom - 1 - i, rect.Right - 1, rect.Bottom - 1 - i)
                End If
            End Using
        Next
        Return True
    End Function

End Class
