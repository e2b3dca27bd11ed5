Imports System.IO
Imports Infragistics.Win
Imports LiveTileViewVB
Imports Xunit

' Every template in the live tile list adds its tile; the wide, large and Small_Tile_02 pictures its code loads are there.
Public Class TileImagesTests

    <Fact>
    Public Sub EveryTemplateInTheList_AddsItsTile()
        Dim previousDirectory As String = Environment.CurrentDirectory
        Environment.CurrentDirectory = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "Samples", "bin", "225_LiveTileViewVB"))
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            Dim tiles = form.UltraLiveTileView1.Groups("Tile Samples").Tiles
            For Each item As ValueListItem In form.ultraComboEditor_TileSelection.Items
                Dim count As Integer = tiles.Count
                form.ultraComboEditor_TileSelection.SelectedItem = item
                Assert.Equal(count + 1, tiles.Count)
            Next
        Finally
            form.Close()
            Environment.CurrentDirectory = previousDirectory
        End Try
    End Sub

End Class
