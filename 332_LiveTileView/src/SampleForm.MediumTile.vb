' Builds a medium frame on the live tile view whose content type follows the value chosen in the
' live tile combo, then adds small images plus wide and large frames keyed to the same choice. The
' medium frame is created first, and the wide and large calls get the chosen value with its
' "TileMedium" prefix removed.
Imports Infragistics.Win.UltraWinLiveTileView
Imports Infragistics.Win.UltraWinEditors

Namespace LiveTileView
Partial Public Class SampleForm
    Inherits Form

#Region "Medium Tile"

    ''' <summary>
    ''' Adds medium tiles to the Live Tile View
    ''' </summary>
    ''' <remarks>Based on the selected value in the combo editor add different types medium contents to the tile view based on the selected live tile. </remarks>
    Public Sub AddMediumTile(ByVal tileString As String)
        InitializeLiveTileViews(_tileGroup, "Medium")
        ' Each call appends one more medium frame to the view.
        Dim mediumFrame As LiveTileFrameMedium = _tileView.MediumFrames.Add()
        ' Matching is on exact strings, so any other value adds the frame without content set
        ' here.
        Select Case cmbSelectLiveTile.SelectedItem.DataValue.ToString()
            Case "TileMediumText01"
                Dim mediumText01Content As TileMediumText01 = New TileMediumText01()
                mediumFrame.Content = mediumText01Content
            Case "TileMediumText02"
                Dim mediumText02Content As TileMediumText02 = New TileMediumText02()
                mediumFrame.Content = mediumText02Content
            Case "TileMediumText03"
                Dim mediumText03Content As TileMediumText03 = New TileMediumText03()
                mediumFrame.Content = mediumText03Content
            Case "TileMediumText04"
                Dim mediumText04Content As TileMediumText04 = New TileMediumText04()
                mediumFrame.Content = mediumText04Content
            Case "TileMediumBlock"
                Dim mediumBlockContent As TileMediumBlock = New TileMediumBlock()
                mediumFrame.Content = mediumBlockContent
            Case "TileMediumImage"
                Dim mediumImageContent As TileMediumImage = New TileMediumImage()
                ' Pixel sizes follow scale from a 150x150 base: 140% gives 210x210, 180% gives
                ' 270x270 and 80% gives 120x120; the all-resolutions image and the 100% image
                ' share the base.
                mediumImageContent.Image.AllResolutions.Image = GetImage("Medium_Tile_01_150x150")
                mediumImageContent.Image.Scale100Percent.Image = GetImage("Medium_Tile_01_150x150")
                mediumImageContent.Image.Scale140Percent.Image = GetImage("Medium_Tile_01_210x210")
                mediumImageContent.Image.Scale180Percent.Image = GetImage("Medium_Tile_01_270x270")
                mediumImageContent.Image.Scale80Percent.Image = GetImage("Medium_Tile_01_120x120")
                mediumFrame.Content = mediumImageContent
        End Select
        AddSmallImages(_mediumTile, SmallTileImage1)
        ' The suffix is derived by stripping the prefix, so "TileMediumText02" becomes "Text02"
        ' and "TileMediumBlock" becomes "Block".
        AddWideFrame(cmbSelectLiveTile.SelectedItem.DataValue.ToString().Replace("TileMedium", ""))
        AddLargeFrame(cmbSelectLiveTile.SelectedItem.DataValue.ToString().Replace("TileMedium", ""))
    End Sub

#End Region

End Class
End Namespace
