// Stand-in for the vendor control library (not its code): the track bar's plain look and its mouse: the track (through the draw filter), tick marks, midpoint, thumb and buttons, drawn by the control itself.
using System;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinEditors
{
    public partial class UltraTrackBar
    {
        /// <summary>
        /// Lays out and paints the whole track bar from its settings (track, tick marks, midpoint
        /// mark, buttons, thumb) and turns mouse presses, drags, held buttons and releases into new
        /// values through MoveByUser, which clamps each value to the range, lets
        /// ValueObjectChanging change or cancel it, sets Value and then raises Scroll through the
        /// base TrackBar.
        /// </summary>
        private enum Part { None, MinButton, DecrementButton, Track, Thumb, IncrementButton, MaxButton }

        private const int ThumbLength = 11;
        private const int ThumbBreadth = 18;
        private const int TickSpace = 6;

        private Part pressedPart;
        private Point pressPoint;
        private int dragOffset;
        private Timer repeatTimer;

        private bool Horizontal
        {
            get { return this.Orientation == Orientation.Horizontal; }
        }

        /// <summary>The client area less the Padding on each side.</summary>
        private Rectangle ContentArea
        {
            get
            {
                Rectangle content = this.ClientRectangle;
                content.Inflate(-this.Padding.Width, -this.Padding.Height);
                return content;
            }
        }

        private int AlongLength { get { return this.Horizontal ? this.ContentArea.Width : this.ContentArea.Height; } }
        private int CrossLength { get { return this.Horizontal ? this.ContentArea.Height : this.ContentArea.Width; } }

        private bool TicksShown
        {
            get { return this.TickmarkSettingsMajor.Visible != DefaultableBoolean.False || this.TickmarkSettingsMinor.Visible != DefaultableBoolean.False; }
        }

        /// <summary>The middle of the track across it; the tick marks take the space under (or right of) the thumb.</summary>
        private int TrackCenter
        {
            get { return (this.CrossLength - (this.TicksShown ? TickSpace : 0)) / 2; }
        }

        private int ThumbAcross
        {
            get { return Math.Max(6, Math.Min(ThumbBreadth, this.CrossLength - (this.TicksShown ? TickSpace : 0))); }
        }

        private int ThumbAlong
        {
            get
            {
                Image image = this.ThumbAppearance.Image as Image;
                return image == null ? ThumbLength : Math.Max(ThumbLength, (this.Horizontal ? image.Width : image.Height) + 2);
            }
        }

        /// <summary>A rectangle given along the track (from its start: left, or bottom for a vertical bar) and across it.</summary>
        private Rectangle Place(int along, int length, int across, int breadth)
        {
            Rectangle content = this.ContentArea;
            return this.Horizontal
                ? new Rectangle(content.Left + along, content.Top + across, length, breadth)
                : new Rectangle(content.Left + across, content.Bottom - along - length, breadth, length);
        }

        private int AlongOf(Point point)
        {
            Rectangle content = this.ContentArea;
            return this.Horizontal ? point.X - content.Left : content.Bottom - 1 - point.Y;
        }

        private Size ButtonExtent
        {
            get
            {
                Size size = this.ButtonSettings.ButtonSize;
                int side = Math.Min(16, this.CrossLength);
                if (size.IsEmpty)
                    return new Size(side, side);
                return this.Horizontal ? new Size(size.Width, Math.Min(size.Height, this.CrossLength)) : new Size(size.Height, Math.Min(size.Width, this.CrossLength));
            }
        }

        /// <summary>The button of the part (MinButton, DecrementButton at the start; IncrementButton, MaxButton at the end), or an empty rectangle where it isn't shown.</summary>
        private Rectangle ButtonRect(Part part)
        {
            bool minMax = this.ButtonSettings.ShowMinMaxButtons == DefaultableBoolean.True;
            bool steps = this.ButtonSettings.ShowIncrementButtons == DefaultableBoolean.True;
            Size extent = this.ButtonExtent;
            int along = extent.Width + 1;
            int across = this.TrackCenter - extent.Height / 2;
            switch (part)
            {
                case Part.MinButton:
                    return minMax ? this.Place(0, extent.Width, across, extent.Height) : Rectangle.Empty;
                case Part.DecrementButton:
                    return steps ? this.Place(minMax ? along : 0, extent.Width, across, extent.Height) : Rectangle.Empty;
                case Part.IncrementButton:
                    return steps ? this.Place(this.AlongLength - (minMax ? 2 * along : along) + 1, extent.Width, across, extent.Height) : Rectangle.Empty;
                case Part.MaxButton:
                    return minMax ? this.Place(this.AlongLength - extent.Width, extent.Width, across, extent.Height) : Rectangle.Empty;
            }
            return Rectangle.Empty;
        }

        /// <summary>Where the thumb's middle can go: from the first to the last value's position.</summary>
        private void ValueSpan(out int start, out int end)
        {
            int buttons = (this.ButtonSettings.ShowMinMaxButtons == DefaultableBoolean.True ? 1 : 0) + (this.ButtonSettings.ShowIncrementButtons == DefaultableBoolean.True ? 1 : 0);
            int margin = buttons * (this.ButtonExtent.Width + 1) + this.ThumbAlong / 2 + 1;
            start = margin;
            end = Math.Max(start, this.AlongLength - 1 - margin);
        }

        /// <summary>The midpoint's value where it lies inside the range: it then sits in the middle of the track.</summary>
        private int? Midpoint
        {
            get
            {
                int? midpoint = this.MidpointSettings.Value;
                return midpoint.HasValue && midpoint.Value > this.Minimum && midpoint.Value < this.Maximum ? midpoint : null;
            }
        }

        private double FractionOf(double value)
        {
            int? midpoint = this.Midpoint;
            if (midpoint.HasValue)
                return value <= midpoint.Value
                    ? 0.5 * (value - this.Minimum) / (midpoint.Value - this.Minimum)
                    : 0.5 + 0.5 * (value - midpoint.Value) / (this.Maximum - midpoint.Value);
            return this.Maximum > this.Minimum ? (value - this.Minimum) / (this.Maximum - this.Minimum) : 0;
        }

        /// <summary>The position along the track of a value.</summary>
        private int PositionOf(double value)
        {
            int start, end;
            this.ValueSpan(out start, out end);
            return start + (int)Math.Round(this.FractionOf(value) * (end - start));
        }

        /// <summary>The value at a position along the track (clamped to the range).</summary>
        internal int ValueAtPosition(int along)
        {
            int start, end;
            this.ValueSpan(out start, out end);
            double fraction = end > start ? Math.Max(0, Math.Min(1, (along - start) / (double)(end - start))) : 0;
            int? midpoint = this.Midpoint;
            double value = !midpoint.HasValue ? this.Minimum + fraction * (this.Maximum - this.Minimum)
                : fraction <= 0.5 ? this.Minimum + fraction * 2 * (midpoint.Value - this.Minimum)
                : midpoint.Value + (fraction - 0.5) * 2 * (this.Maximum - midpoint.Value);
            return (int)Math.Round(value);
        }

        internal int ValueAtPoint(Point point)
        {
            return this.ValueAtPosition(this.AlongOf(point));
        }

        /// <summary>The track: along the values' span, TrackThickness thick (4, or 2 for the slider looks, when not set).</summary>
        internal Rectangle TrackRect
        {
            get
            {
                int start, end;
                this.ValueSpan(out start, out end);
                int thickness = this.TrackThickness > 0 ? this.TrackThickness
                    : this.ViewStyle == TrackBarViewStyle.Slider || this.ViewStyle == TrackBarViewStyle.Office2007 ? 2 : 4;
                thickness = Math.Min(thickness, Math.Max(1, this.CrossLength));
                return this.Place(start, end - start + 1, this.TrackCenter - thickness / 2, thickness);
            }
        }

        private Rectangle ThumbRect
        {
            get
            {
                int along = this.ThumbAlong;
                int across = this.ThumbAcross;
                return this.Place(this.PositionOf(this.Value) - along / 2, along, this.TrackCenter - across / 2, across);
            }
        }

        private Part HitTest(Point point)
        {
            foreach (Part part in new[] { Part.MinButton, Part.DecrementButton, Part.IncrementButton, Part.MaxButton })
                if (this.ButtonRect(part).Contains(point))
                    return part;
            return this.ThumbRect.Contains(point) ? Part.Thumb : Part.Track;
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            Graphics g = e.Graphics;
            // Covers what the WinForms track bar drew before.
            using (Brush back = new SolidBrush(this.BackColor.A == 255 ? this.BackColor : SystemColors.Control))
                g.FillRectangle(back, this.ClientRectangle);

            Rectangle track = this.TrackRect;
            bool drawn = false;
            // In this stub only the track element is offered to the draw filter, and only for its
            // BeforeDrawBackColor phase, and the thumb, buttons and tick marks are always painted
            // by the code below; in Infragistics the draw filter is asked about each UI element
            // the control draws and each drawing phase.
            if (this.DrawFilter != null)
            {
                UIElementDrawParams drawParams = new UIElementDrawParams();
                TrackUIElement element = new TrackUIElement(new TrackBarEmbeddableUIElement(null, this));
                element.Rect = track;
                drawParams.Graphics = g;
                drawParams.Element = element;
                drawParams.ElementDrawingRect = track;
                drawParams.Font = this.Font;
                drawParams.DrawPhase = DrawPhase.BeforeDrawBackColor;
                drawn = (this.DrawFilter.GetPhasesToFilter(ref drawParams) & DrawPhase.BeforeDrawBackColor) != 0
                    && this.DrawFilter.DrawElement(DrawPhase.BeforeDrawBackColor, ref drawParams);
            }
            if (!drawn)
                g.FillRectangle(this.Enabled ? SystemBrushes.Window : SystemBrushes.Control, track);
            ControlPaint.DrawBorder3D(g, Rectangle.Inflate(track, 1, 1), Border3DStyle.SunkenOuter);

            this.DrawTicks(g);
            this.DrawMidpoint(g);
            foreach (Part part in new[] { Part.MinButton, Part.DecrementButton, Part.IncrementButton, Part.MaxButton })
                this.DrawButton(g, part);
            this.DrawThumb(g);

            if (this.Focused)
                ControlPaint.DrawFocusRectangle(g, Rectangle.Inflate(this.ClientRectangle, -1, -1));
            base.OnPaint(e);
        }

        /// <summary>Tick marks under (or right of) the track: major ones 5 pixels long, minor ones 3, each at its
        /// Frequency from MinValue (where none is set: about a tenth of the range, minor ones a fifth of that),
        /// left out where they would lie closer than 3 pixels.</summary>
        private void DrawTicks(Graphics g)
        {
            double range = this.Maximum - this.Minimum;
            int start, end;
            this.ValueSpan(out start, out end);
            if (range <= 0 || end <= start)
                return;
            double major = this.TickmarkSettingsMajor.Frequency > 0 ? this.TickmarkSettingsMajor.Frequency : NiceStep(range / 10);
            double minor = this.TickmarkSettingsMinor.Frequency > 0 ? this.TickmarkSettingsMinor.Frequency : major / 5;
            int across = this.TrackCenter + this.ThumbAcross / 2 + 1;
            // The closest ticks lie where a value takes the fewest pixels (with a midpoint, in the longer half).
            int? midpoint = this.Midpoint;
            double pixelsPerValue = (end - start) / (midpoint.HasValue ? 2 * Math.Max(midpoint.Value - this.Minimum, this.Maximum - midpoint.Value) : range);
            using (Pen pen = new Pen(this.Enabled ? SystemColors.ControlText : SystemColors.GrayText))
            {
                if (this.TickmarkSettingsMinor.Visible != DefaultableBoolean.False)
                    this.DrawTickSet(g, pen, minor, major, across + this.TickmarkSettingsMinor.TrackOffset, 3, pixelsPerValue);
                if (this.TickmarkSettingsMajor.Visible != DefaultableBoolean.False)
                    this.DrawTickSet(g, pen, major, 0, across + this.TickmarkSettingsMajor.TrackOffset, 5, pixelsPerValue);
            }
        }

        private void DrawTickSet(Graphics g, Pen pen, double frequency, double skipFrequency, int across, int length, double pixelsPerValue)
        {
            if (frequency * pixelsPerValue < 3)
                return;
            for (int i = 0; ; i++)
            {
                double value = this.Minimum + i * frequency;
                if (value > this.Maximum + 1e-9)
                    break;
                if (skipFrequency > 0 && Math.Abs(Math.IEEERemainder(value - this.Minimum, skipFrequency)) < 1e-9)
                    continue;
                Rectangle tick = this.Place(this.PositionOf(value), 1, across, length);
                g.DrawLine(pen, tick.Left, tick.Top, this.Horizontal ? tick.Left : tick.Right - 1, this.Horizontal ? tick.Bottom - 1 : tick.Top);
            }
        }

        /// <summary>The smallest of 1, 2, 5, 10, 20, 50 ... that is at least the value.</summary>
        private static double NiceStep(double least)
        {
            for (double magnitude = 1; ; magnitude *= 10)
                foreach (double multiple in new double[] { 1, 2, 5 })
                    if (multiple * magnitude >= least)
                        return multiple * magnitude;
        }

        /// <summary>The midpoint's mark: a line across the track where its value lies.</summary>
        private void DrawMidpoint(Graphics g)
        {
            if (this.MidpointSettings.Visible != DefaultableBoolean.True || !this.MidpointSettings.Value.HasValue)
                return;
            int value = this.MidpointSettings.Value.Value;
            if (value < this.Minimum || value > this.Maximum)
                return;
            int across = this.ThumbAcross;
            Rectangle mark = this.Place(this.PositionOf(value) - 1, 3, this.TrackCenter - across / 2, across);
            g.FillRectangle(SystemBrushes.ControlDarkDark, mark);
        }

        private void DrawButton(Graphics g, Part part)
        {
            Rectangle rect = this.ButtonRect(part);
            if (rect.IsEmpty)
                return;
            ButtonState state = !this.Enabled ? ButtonState.Inactive : this.pressedPart == part ? ButtonState.Pushed : ButtonState.Normal;
            bool toEnd = part == Part.MaxButton || part == Part.IncrementButton;
            Appearance appearance = part == Part.IncrementButton ? this.ButtonSettings.IncrementButtonAppearance
                : part == Part.DecrementButton ? this.ButtonSettings.DecrementButtonAppearance : null;
            Image image = appearance == null ? null : appearance.Image as Image;
            if (image != null)
            {
                ControlPaint.DrawButton(g, rect, state);
                g.DrawImage(image, rect.Left + (rect.Width - image.Width) / 2, rect.Top + (rect.Height - image.Height) / 2, image.Width, image.Height);
                return;
            }
            ScrollButton arrow = this.Horizontal ? (toEnd ? ScrollButton.Right : ScrollButton.Left) : (toEnd ? ScrollButton.Up : ScrollButton.Down);
            ControlPaint.DrawScrollButton(g, rect, arrow, state);
            if (part == Part.MinButton || part == Part.MaxButton)
            {
                // A bar beside the arrow: to the end of the range.
                Pen pen = this.Enabled ? SystemPens.ControlText : SystemPens.GrayText;
                int inset = Math.Max(3, (this.Horizontal ? rect.Width : rect.Height) / 4);
                if (this.Horizontal)
                {
                    int x = toEnd ? rect.Right - inset : rect.Left + inset - 1;
                    g.DrawLine(pen, x, rect.Top + 3, x, rect.Bottom - 4);
                }
                else
                {
                    int y = toEnd ? rect.Top + inset - 1 : rect.Bottom - inset;
                    g.DrawLine(pen, rect.Left + 3, y, rect.Right - 4, y);
                }
            }
        }

        /// <summary>The thumb: filled with the thumb appearance's BackColor (none for Transparent), its Image in the
        /// middle, a raised edge (a flat one for the slider looks).</summary>
        private void DrawThumb(Graphics g)
        {
            Rectangle thumb = this.ThumbRect;
            Color back = this.ThumbAppearance.BackColor;
            if (back.IsEmpty)
                back = this.pressedPart == Part.Thumb ? SystemColors.ControlLight : SystemColors.Control;
            if (back.A > 0)
                using (Brush brush = new SolidBrush(this.Enabled ? back : SystemColors.Control))
                    g.FillRectangle(brush, thumb);
            Image image = this.ThumbAppearance.Image as Image;
            if (image != null)
                g.DrawImage(image, thumb.Left + (thumb.Width - image.Width) / 2, thumb.Top + (thumb.Height - image.Height) / 2, image.Width, image.Height);
            if (back.A == 0 || this.ViewStyle == TrackBarViewStyle.Slider || this.ViewStyle == TrackBarViewStyle.Office2007)
                g.DrawRectangle(this.Enabled ? SystemPens.ControlDarkDark : SystemPens.ControlDark, thumb.Left, thumb.Top, thumb.Width - 1, thumb.Height - 1);
            else
                ControlPaint.DrawBorder3D(g, thumb, Border3DStyle.Raised);
        }

        /// <summary>A press: a button steps (and repeats while held), the thumb is dragged, a click on the track
        /// does its TrackClickAction (a step toward the point that repeats, or a jump there that drags on).</summary>
        private void Press(MouseEventArgs e)
        {
            if (e.Button != MouseButtons.Left || !this.Enabled)
                return;
            if (this.CanFocus)
                this.Focus();
            this.pressedPart = this.HitTest(e.Location);
            this.pressPoint = e.Location;
            this.Capture = true;
            switch (this.pressedPart)
            {
                case Part.Thumb:
                    this.dragOffset = this.AlongOf(e.Location) - this.PositionOf(this.Value);
                    break;
                case Part.Track:
                    TrackClickAction action = this.TrackClickAction;
                    if (action == TrackClickAction.None)
                        break;
                    if (action == TrackClickAction.SmallChange || action == TrackClickAction.LargeChange || action == TrackClickAction.Default)
                    {
                        this.StepTowardPress();
                        this.StartRepeat();
                        break;
                    }
                    this.pressedPart = Part.Thumb;
                    this.dragOffset = 0;
                    this.MoveByUser(this.ValueAtPoint(e.Location), TrackBarActionSource.MouseClickOnTrack);
                    break;
                default:
                    this.StepButton(this.pressedPart);
                    this.StartRepeat();
                    break;
            }
            this.Invalidate();
        }

        private void Drag(MouseEventArgs e)
        {
            if (this.pressedPart == Part.Thumb && (e.Button & MouseButtons.Left) != 0)
                this.MoveByUser(this.ValueAtPosition(this.AlongOf(e.Location) - this.dragOffset), TrackBarActionSource.MouseClickOnTrack);
        }

        private void Release()
        {
            if (this.repeatTimer != null)
                this.repeatTimer.Stop();
            this.pressedPart = Part.None;
            this.Capture = false;
            this.Invalidate();
        }

        private void StepButton(Part part)
        {
            switch (part)
            {
                case Part.MinButton: this.MoveByUser(this.Minimum, TrackBarActionSource.MinButton); break;
                case Part.MaxButton: this.MoveByUser(this.Maximum, TrackBarActionSource.MaxButton); break;
                case Part.DecrementButton: this.MoveByUser(this.Value - this.SmallChange, TrackBarActionSource.DecrementButton); break;
                case Part.IncrementButton: this.MoveByUser(this.Value + this.SmallChange, TrackBarActionSource.IncrementButton); break;
            }
        }

        /// <summary>A step of the track click action toward the pressed point, stopping at it.</summary>
        private void StepTowardPress()
        {
            int target = this.ValueAtPoint(this.pressPoint);
            if (target == this.Value || this.ThumbRect.Contains(this.pressPoint))
                return;
            int step = this.TrackClickAction == TrackClickAction.SmallChange ? this.SmallChange : this.LargeChange;
            int next = target > this.Value ? Math.Min(target, this.Value + step) : Math.Max(target, this.Value - step);
            this.MoveByUser(next, TrackBarActionSource.MouseClickOnTrack);
        }

        private void StartRepeat()
        {
            if (this.repeatTimer == null)
            {
                this.repeatTimer = new Timer();
                this.repeatTimer.Tick += delegate
                {
                    this.repeatTimer.Interval = 50;
                    if (this.pressedPart == Part.Track)
                        this.StepTowardPress();
                    else if (this.pressedPart != Part.None && this.pressedPart != Part.Thumb)
                        this.StepButton(this.pressedPart);
                };
            }
            this.repeatTimer.Interval = 400;
            this.repeatTimer.Start();
        }

        /// <summary>A value the user chose: ValueObjectChanging may change or cancel it, the value is set
        /// (ValueChanged) and Scroll is raised.</summary>
        private void MoveByUser(int newValue, TrackBarActionSource source)
        {
            int oldValue = this.Value;
            int result = Math.Max(this.Minimum, Math.Min(this.Maximum, newValue));
            if (result == oldValue)
                return;
            if (this.ValueObjectChanging != null)
            {
                TrackBarValueChangingEventArgs args = new TrackBarValueChangingEventArgs(source, result);
                this.ValueObjectChanging(this, args);
                result = args.Cancel ? oldValue : Math.Max(this.Minimum, Math.Min(this.Maximum, Convert.ToInt32(args.NewValue)));
            }
            this.Value = result;
            this.valueBeforeScroll = this.Value;
            base.OnScroll(EventArgs.Empty);
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing && this.repeatTimer != null)
                this.repeatTimer.Dispose();
            base.Dispose(disposing);
        }
    }
}
