using System;
using System.Drawing;

namespace Infragistics.Samples.CreationFilters
{
    /// <summary>The client area of a popup menu that dropped down.</summary>
    public class PopupMenuEventArgs : EventArgs
    {
        private readonly Rectangle rect;

        public PopupMenuEventArgs(Rectangle clientAreaRect)
        {
            this.rect = clientAreaRect;
        }

        public Rectangle ClientAreaRect
        {
            get { return this.rect; }
        }
    }
}
