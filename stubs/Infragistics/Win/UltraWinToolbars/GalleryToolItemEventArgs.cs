// Stand-in for the vendor control library (not its code): the gallery tool and item of a gallery item event.
using System;

namespace Infragistics.Win.UltraWinToolbars
{
	public class GalleryToolItemEventArgs : EventArgs
	{
		public GalleryToolItemEventArgs(PopupGalleryTool galleryTool, GalleryToolItem item)
		{
			this.GalleryTool = galleryTool;
			this.Item = item;
		}

		public PopupGalleryTool GalleryTool { get; private set; }

		/// <summary>The item (null when no item of the gallery is active any more).</summary>
		public GalleryToolItem Item { get; private set; }
	}
}
