/*
 * Raises PopupMenuDisplay with the bounds of each popup menu client area element once its children
 * exist. BeforeCreateChildElements returns false, so default element creation is left as it is.
 */
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.UltraWinToolbars;

namespace Infragistics.Samples.CreationFilters
{
    /// <summary>
    /// Reports the client area of each popup menu that drops down through its PopupMenuDisplay event.
    /// </summary>
    public class PopupMenuCreationFilter : IUIElementCreationFilter
    {
        public delegate void PopupMenuDisplayCallBack(object sender, PopupMenuEventArgs e);

        public event PopupMenuDisplayCallBack PopupMenuDisplay;

        private readonly Form owner;

        public PopupMenuCreationFilter(Form owner)
        {
            this.owner = owner;
        }

        public bool BeforeCreateChildElements(UIElement parent)
        {
            return false;
        }

        public void AfterCreateChildElements(UIElement parent)
        {
            // Nothing is raised when no handler is attached. Rect is passed unconverted, not in
            // screen coordinates.
            if (parent is PopupMenuClientAreaUIElement && this.PopupMenuDisplay != null)
                this.PopupMenuDisplay(this, new PopupMenuEventArgs(parent.Rect));
        }
    }
}
