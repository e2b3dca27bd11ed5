// Stand-in for the vendor control library (not its code): the filter of a gallery tool that was picked.
using System;

namespace Infragistics.Win.UltraWinToolbars
{
	public class GalleryToolFilterChangeEventArgs : EventArgs
	{
		public GalleryToolFilterChangeEventArgs(PopupGalleryTool galleryTool, object filter)
		{
			this.GalleryTool = galleryTool;
			this.Filter = filter;
		}

		public PopupGalleryTool GalleryTool { get; private set; }
		public object Filter { get; private set; }
	}
}
