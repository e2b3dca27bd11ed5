Imports System.Globalization
Imports Infragistics.Win.UltraWinLiveTileView

Partial Public Class Form1

    ''' <summary>
    ''' Removes the group's last tile (an empty group is left as it is) and shows the group count
    ''' again.
    ''' </summary>
    Public Sub RemoveTile(ByVal group As TileGroup)
        Dim count As Integer = group.Tiles.Count
        If count > 0 Then
            group.Tiles.Remove(group.Tiles(count - 1))
        End If
        _grpCount = UltraLiveTileView1.Groups.Count
        lblGroupCount.Text = _grpCount.ToString(CultureInfo.InvariantCulture)
    End Sub

End Class
