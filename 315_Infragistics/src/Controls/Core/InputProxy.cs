/*
 * Turns a WinForms mouse event on a UIElement into an input contact that callers can query without
 * touching platform types. InputProxy declares the queries: which button changed, whether it is
 * still held, the click count, the modifier keys, the point relative to the element, and mouse
 * capture. MouseProxy answers them from the MouseEventArgs it was built with and from the
 * element's ControlElement, which owns capture. Button press state comes from the static
 * MouseButtons override when one is set, and otherwise from the live Control.MouseButtons.
 */
using Infragistics.Core;
using Infragistics.Win;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Controls.Grids.Core;

namespace Infragistics.Controls.Core
{
    /// <summary>
    /// Names the button behind an input change; None is used only when there are no event args.
    /// </summary>
    internal enum InputContactChangeType
    {
        None,
        MouseLeftButton,
        MouseRightButton,
        MouseMiddleButton,
        MouseOtherButton,
    }

    /// <summary>
    /// InputProxies are like PlatformProxies in that they correlate the input APIs between different platforms. This initial implementation only handles Windows mouse input but is designed
    /// to be extensible to handle additional input types.
    /// </summary>
    internal abstract class InputProxy
    {
        public abstract void EndCapture();
        public abstract InputContactChangeType GetChangeType();
        public abstract bool IsInputContactPressed();
        public abstract int GetInputClickCount();
        public abstract Keys GetModifierKeys();
        public abstract PointF GetRelativePoint();
        public abstract bool HasCapture();
        public abstract bool StartCapture();
    }

    internal class MouseProxy : InputProxy
    {
        private UIElement _element;
        private MouseEventArgs _args;

        internal MouseProxy(UIElement element, MouseEventArgs args)
        {
            _element = element;
            _args = args;
        }

        public override void EndCapture()
        {
            _element.ControlElement.TerminateCapture();
        }

        /// <summary>
        /// A null args value gives None. Any button other than left, right or middle, including
        /// XButton1, XButton2 and MouseButtons.None, falls to MouseOtherButton.
        /// </summary>
        public override InputContactChangeType GetChangeType()
        {
            MouseEventArgs args = _args;
         
            if (args == null)
                return InputContactChangeType.None;

            switch (args.Button)
            {
                case System.Windows.Forms.MouseButtons.Left: return InputContactChangeType.MouseLeftButton;
                case System.Windows.Forms.MouseButtons.Right: return InputContactChangeType.MouseRightButton;
                case System.Windows.Forms.MouseButtons.Middle: return InputContactChangeType.MouseMiddleButton;
                default: return InputContactChangeType.MouseOtherButton;
            }
        }

        /// <summary>
        /// Shared by every MouseProxy instance; when non-null it replaces the live
        /// Control.MouseButtons in IsInputContactPressed.
        /// </summary>
        public static MouseButtons? MouseButtons { get; set; }

        public override Keys GetModifierKeys()
        {
            // Read when called rather than taken from the event args, so it reflects the keys held
            // at that moment.
            return System.Windows.Forms.Control.ModifierKeys;
        }

        public override PointF GetRelativePoint()
        {
            Point p = _args.Location;
            // Moves the point into element coordinates: a location of (120, 45) on an element
            // whose Rect starts at (100, 40) gives (20, 5).
            p.Offset(-_element.Rect.X, -_element.Rect.Y);

            return p;
        }

        public override bool HasCapture()
        {
            return _element.ControlElement.ElementWithMouseCapture == _element;
        }

        public override bool IsInputContactPressed()
        {
            MouseButtons testButtons;

            // Only a single named button is accepted; a combined value or MouseButtons.None
            // returns false before any button state is read.
            switch (_args.Button)
            {
                case System.Windows.Forms.MouseButtons.Left: testButtons = System.Windows.Forms.MouseButtons.Left; break;
                case System.Windows.Forms.MouseButtons.Middle: testButtons = System.Windows.Forms.MouseButtons.Middle; break;
                case System.Windows.Forms.MouseButtons.Right: testButtons = System.Windows.Forms.MouseButtons.Right; break;
                case System.Windows.Forms.MouseButtons.XButton1: testButtons = System.Windows.Forms.MouseButtons.XButton1; break;
                case System.Windows.Forms.MouseButtons.XButton2: testButtons = System.Windows.Forms.MouseButtons.XButton2; break;
                default: return false;
            }

            MouseButtons currentButtons = MouseButtons != null ? MouseButtons.Value : System.Windows.Forms.Control.MouseButtons;

            // True only when the event's button is among the buttons currently down, e.g. Left
            // tested against Left|Right gives true.
            return (testButtons & currentButtons) == testButtons;
        }

        public override int GetInputClickCount()
        {
            return _args.Clicks;
        }

        public override bool StartCapture()
        {
            ControlUIElementBase controlElement = _element.ControlElement;
            
            controlElement.CaptureMouseForElement(_element);

            // Success is judged by who holds capture after the request, not assumed from the call.
            return _element == controlElement.ElementWithMouseCapture;
        }
    }
}
