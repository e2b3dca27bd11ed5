// Stand-in for the vendor control library (not its code): the area of a panel that holds its child controls.
using System;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace Infragistics.Win.Misc
{
    public class UltraPanelClientArea : Panel
    {
        /// <summary>The area's scroll bars (under Mono, the ScrollableControl's own bar controls; none elsewhere).</summary>
        private ScrollBar[] ScrollBars
        {
            get
            {
                System.Reflection.BindingFlags inner = System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic;
                return new[] { "hscrollbar", "vscrollbar" }.Select(name => typeof(ScrollableControl).GetField(name, inner)?.GetValue(this) as ScrollBar).Where(bar => bar != null).ToArray();
            }
        }

        /// <summary>The scroll bars draw in the panel's ScrollBarLook, whose min/max buttons scroll to either end.</summary>
        public UltraPanelClientArea()
        {
            foreach (ScrollBar bar in this.ScrollBars)
            {
                bar.Paint += (sender, e) =>
                {
                    UltraPanel panel = this.Parent as UltraPanel;
                    if (panel != null)
                        StyleLook.PaintScrollBar(e.Graphics, bar, panel.ScrollBarLook.ViewStyle, null, panel.ScrollBarLook);
                };
                bar.MouseDown += (sender, e) =>
                {
                    UltraPanel panel = this.Parent as UltraPanel;
                    if (panel == null || panel.ScrollBarLook.ShowMinMaxButtons != DefaultableBoolean.True || e.Button != MouseButtons.Left)
                        return;
                    // The outer half of each arrow's place, as StyleLook draws it.
                    bool vertical = bar is VScrollBar;
                    int length = vertical ? bar.Height : bar.Width;
                    int at = vertical ? e.Y : e.X;
                    int half = Math.Min(vertical ? bar.Width : bar.Height, length / 2) / 2;
                    if (at < half)
                        bar.Value = bar.Minimum;
                    else if (at >= length - half)
                        bar.Value = Math.Max(bar.Minimum, bar.Maximum - bar.LargeChange + 1);
                };
            }
        }

        internal void InvalidateScrollBars()
        {
            foreach (ScrollBar bar in this.ScrollBars)
                bar.Invalidate();
        }

        /// <summary>A scroll draws the area, its children and its bars anew, so no strip of their old places stays.</summary>
        protected override void OnScroll(ScrollEventArgs se)
        {
            base.OnScroll(se);
            this.Invalidate(true);
            this.InvalidateScrollBars();
        }

        /// <summary>A wheel scroll draws them anew too.</summary>
        protected override void OnMouseWheel(MouseEventArgs e)
        {
            base.OnMouseWheel(e);
            this.Invalidate(true);
            this.InvalidateScrollBars();
        }

        /// <summary>The back colour the designer writes for the area; it is the area's BackColor.</summary>
        public Color BackColorInternal
        {
            get { return this.BackColor; }
            set { this.BackColor = value; }
        }

        /// <summary>The panel's Appearance, where it sets a back colour, fills the area over its own background (which a transparent colour leaves in view).</summary>
        protected override void OnPaintBackground(PaintEventArgs e)
        {
            base.OnPaintBackground(e);
            UltraPanel panel = this.Parent as UltraPanel;
            if (panel != null)
                panel.PaintAppearance(e.Graphics, this.ClientRectangle);
        }
    }
}
