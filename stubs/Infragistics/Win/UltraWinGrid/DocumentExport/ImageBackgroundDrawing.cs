// Stand-in for the vendor control library (not its code): the background image of an appearance drawn behind a report element.
using Infragistics.Documents.Reports.Report;

namespace Infragistics.Win.UltraWinGrid.DocumentExport
{
	internal class ImageBackgroundDrawing : IDrawing
	{
		internal ImageBackgroundDrawing(ref AppearanceData appData, ImageCompressorType compressorType, Infragistics.Documents.Reports.Graphics.Color transparentColor, bool drawEnabled)
		{
			this.Image = appData.GetImageBackground(drawEnabled);
		}

		public System.Drawing.Image Image { get; private set; }
	}
}
