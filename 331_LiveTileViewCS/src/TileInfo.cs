// TileInfo is in none of this part's files (Form1.InitialTiles.cs uses it); written as the VB twins of this sample have it.
namespace LiveTileViewCS
{
    /// <summary>Holds the image name, header text and two text lines shown on one tile.</summary>
    public class TileInfo
    {
        public TileInfo(string imageName, string headerText, string tileText1, string tileText2)
        {
            this.ImageName = imageName;
            this.HeaderText = headerText;
            this.TileText1 = tileText1;
            this.TileText2 = tileText2;
        }

        public string ImageName { get; set; }
        public string HeaderText { get; set; }
        public string TileText1 { get; set; }
        public string TileText2 { get; set; }
    }
}
