' Builds a medium live tile frame whose content class is chosen by the tile selection combo, then
' adds small images and matching wide and large frames. The selected data value drives each step,
' naming both the medium content and, without its "TileMedium" prefix, the wide and large
' variants.
Imports Infragistics.Win.UltraWinLiveTileView

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    Public Sub AddMediumTile(ByVal tileString As String)
        InitializeLiveTileViews(_tileGroup, "Medium")

        ' The frame is added before content is chosen, so a value matching no Case leaves it added
        ' with no content set here.
        Dim _mediumFrame As LiveTileFrameMedium = _tileView.MediumFrames.Add()

        Select Case ultraComboEditor_TileSelection.SelectedItem.DataValue.ToString()
            Case "TileMediumText01"
                Dim _tileText01 As New TileMediumText01
                _mediumFrame.Content = _tileText01
            Case "TileMediumText02"
                Dim _tileText02 As New TileMediumText02
                _mediumFrame.Content = _tileText02
            Case "TileMediumText03"
                Dim _tileText03 As New TileMediumText03
                _mediumFrame.Content = _tileText03
            Case "TileMediumText04"
                Dim _tileText04 As New TileMediumText04
                _mediumFrame.Content = _tileText04
            Case "TileMediumBlock"
                Dim _tileBlock As New TileMediumBlock
                _mediumFrame.Content = _tileBlock

            Case "TileMediumImage"
                Dim _tileImage As New TileMediumImage
                ' Each scale gets its own bitmap sized from 150x150 at 100 percent, so 140 percent
                ' uses 210x210; paths are relative to the working directory.
                CType(_tileImage.Image, MultiResolutionTileImageSet).AllResolutions.Image = New Bitmap("..\..\..\Images\Medium_Tile_01_150x150.png")
                _tileImage.Image.Scale100Percent.Image = New Bitmap("..\..\..\Images\Medium_Tile_01_150x150.png")
                _tileImage.Image.Scale140Percent.Image = New Bitmap("..\..\..\Images\Medium_Tile_01_210x210.png")
                _tileImage.Image.Scale180Percent.Image = New Bitmap("..\..\..\Images\Medium_Tile_01_270x270.png")
                _tileImage.Image.Scale80Percent.Image = New Bitmap("..\..\..\Images\Medium_Tile_01_120x120.png")
                _mediumFrame.Content = _tileImage

        End Select

        AddSmallImages(_mediumTile, SmallImageName01)

        ' Strips the prefix, turning "TileMediumText01" into "Text01".
        AddWideFrame(ultraComboEditor_TileSelection.SelectedItem.DataValue.ToString.Replace("TileMedium", ""))
        AddLargeFrame(ultraComboEditor_TileSelection.SelectedItem.DataValue.ToString().Replace("TileMedium", ""))
    End Sub

End Class
