// Stand-in for the vendor control library (not its code): a track bar whose range is set by MinValue and MaxValue.
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinEditors
{
    public partial class UltraTrackBar : TrackBar
    {
        /// <summary>The space around the track (a size, not a WinForms Padding).</summary>
        public new System.Drawing.Size Padding { get; set; }

        /// <summary>The range's lower end; a value below it moves up to it (Mono's TrackBar leaves it outside).</summary>
        public int MinValue
        {
            get { return Minimum; }
            set { Minimum = value; if (Value < Minimum) Value = Minimum; }
        }

        /// <summary>The range's upper end; a value above it moves down to it.</summary>
        public int MaxValue
        {
            get { return Maximum; }
            set { Maximum = value; if (Value > Maximum) Value = Maximum; }
        }

        /// <summary>The value as an object.</summary>
        public object ValueObject
        {
            get { return Value; }
            set { Value = System.Convert.ToInt32(value); }
        }

        public TrackBarViewStyle ViewStyle { get; set; }
        public UIElementButtonStyle ButtonStyle { get; set; }
        public TrackBarTickmarkSettings TickmarkSettingsMajor { get; } = new TrackBarTickmarkSettings();
        public TrackBarTickmarkSettings TickmarkSettingsMinor { get; } = new TrackBarTickmarkSettings();

        public UltraTrackBar()
        {
            // The control draws the tick marks from these settings (UltraTrackBar.Drawing.cs).
            this.TickmarkSettingsMajor.Changed += this.Invalidate;
            this.TickmarkSettingsMinor.Changed += this.Invalidate;
            // The size is the designer's (the WinForms track bar would make a horizontal one 45 high).
            this.AutoSize = false;
            this.SetStyle(ControlStyles.OptimizedDoubleBuffer | ControlStyles.ResizeRedraw, true);
            // The WinForms track bar repaints only its own thumb's place on a new value.
            this.ValueChanged += (sender, e) => this.Invalidate();
        }
        public TrackBarMidpointSettings MidpointSettings { get; } = new TrackBarMidpointSettings();

        public TrackBarButtonSettings ButtonSettings { get; } = new TrackBarButtonSettings();
        public Appearance ThumbAppearance { get; } = new Appearance();
        public int TrackThickness { get; set; }
        public TrackClickAction TrackClickAction { get; set; }
        public DefaultableBoolean UseOsThemes { get; set; }
        public IUIElementDrawFilter DrawFilter { get; set; }

        /// <summary>Raised before a user action (keyboard or mouse) moves the value; the handler may change NewValue or cancel.</summary>
        public event TrackBarValueChangingEventHandler ValueObjectChanging;

        private int valueBeforeScroll;
        private bool mouseDown;

        // The value before a user action, kept when a key or mouse button goes down.
        protected override void OnKeyDown(KeyEventArgs e)
        {
            this.valueBeforeScroll = this.Value;
            base.OnKeyDown(e);
        }

        // The mouse works on the control's own drawing (UltraTrackBar.Drawing.cs), so the WinForms
        // track bar's mouse handling (hooked to the Mouse events) is not reached.
        protected override void OnMouseDown(MouseEventArgs e)
        {
            this.valueBeforeScroll = this.Value;
            this.mouseDown = true;
            this.Press(e);
        }

        protected override void OnMouseMove(MouseEventArgs e)
        {
            this.Drag(e);
        }

        protected override void OnMouseUp(MouseEventArgs e)
        {
            this.mouseDown = false;
            this.Release();
        }

        /// <summary>
        /// A user action moved the value: ValueObjectChanging is raised with the new value (a click
        /// on the track as MouseClick, a step up or down as the increment or decrement button), and
        /// the value the handler leaves is kept (a cancel restores the old one).
        /// </summary>
        protected override void OnScroll(System.EventArgs e)
        {
            int oldValue = this.valueBeforeScroll;
            int newValue = this.Value;
            if (newValue != oldValue && this.ValueObjectChanging != null)
            {
                TrackBarActionSource source = this.mouseDown ? TrackBarActionSource.MouseClick
                    : newValue > oldValue ? TrackBarActionSource.IncrementButton : TrackBarActionSource.DecrementButton;
                TrackBarValueChangingEventArgs args = new TrackBarValueChangingEventArgs(source, newValue);
                this.ValueObjectChanging(this, args);
                int result = args.Cancel ? oldValue : System.Convert.ToInt32(args.NewValue);
                this.Value = System.Math.Max(this.Minimum, System.Math.Min(this.Maximum, result));
            }
            this.valueBeforeScroll = this.Value;
            base.OnScroll(e);
        }
    }
}
