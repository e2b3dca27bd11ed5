// Stand-in for the vendor control library (not its code): a panel whose children go into its ClientArea.
using System.Windows.Forms;

namespace Infragistics.Win.Misc
{
    public class UltraPanel : Panel
    {
        public UltraPanel()
        {
            ClientArea = new UltraPanelClientArea { Dock = DockStyle.Fill };
            Controls.Add(ClientArea);
        }

        public UltraPanelClientArea ClientArea { get; private set; }

        /// <summary>The client area takes the panel's size at once, also while layout is suspended, so the controls anchored in it keep the margins the designer gave them.</summary>
        protected override void OnSizeChanged(System.EventArgs e)
        {
            base.OnSizeChanged(e);
            if (ClientArea != null && ClientArea.Dock == DockStyle.Fill)
                ClientArea.Bounds = DisplayRectangle;
        }
        /// <summary>The name of the style set of the loaded style library the panel takes its look from.</summary>
        public string StyleSetName { get; set; }
        public Appearance ClientAreaAppearance { get; set; } = new Appearance();
        public Appearance DefaultClientAreaAppearance { get; set; } = new Appearance();
        private Appearance appearance;

        /// <summary>The panel's look: its BackColor, BackColor2 and BackGradientStyle fill the client area; a change draws it again.</summary>
        public Appearance Appearance
        {
            get
            {
                if (this.appearance == null)
                    this.Appearance = new Appearance();
                return this.appearance;
            }
            set
            {
                this.appearance = value ?? new Appearance();
                this.appearance.Changed += (sender, e) => this.ClientArea.Invalidate();
                this.ClientArea.Invalidate();
            }
        }

        /// <summary>Fills the client area with the Appearance's back colour (the area's own while unset), blended to BackColor2 in the BackGradientStyle's direction; false while neither back colour is set.</summary>
        internal bool PaintAppearance(System.Drawing.Graphics g, System.Drawing.Rectangle r)
        {
            Appearance a = this.appearance;
            if (a == null || a.BackColor.IsEmpty && a.BackColor2.IsEmpty || r.Width <= 0 || r.Height <= 0)
                return false;
            System.Drawing.Color back = a.BackColor.IsEmpty ? this.ClientArea.BackColor : a.BackColor;
            string style = a.BackGradientStyle.ToString();
            if (a.BackColor2.IsEmpty || a.BackGradientStyle == GradientStyle.None)
            {
                using (System.Drawing.SolidBrush b = new System.Drawing.SolidBrush(back))
                    g.FillRectangle(b, r);
                return true;
            }
            System.Drawing.Drawing2D.LinearGradientMode mode = style == "ForwardDiagonal" ? System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
                : style == "BackwardDiagonal" ? System.Drawing.Drawing2D.LinearGradientMode.BackwardDiagonal
                : style.StartsWith("Horizontal") || style.Contains("Left") || style.Contains("Right") ? System.Drawing.Drawing2D.LinearGradientMode.Horizontal
                : System.Drawing.Drawing2D.LinearGradientMode.Vertical;
            using (System.Drawing.Drawing2D.LinearGradientBrush b = new System.Drawing.Drawing2D.LinearGradientBrush(r, back, a.BackColor2, mode))
                g.FillRectangle(b, r);
            return true;
        }

        /// <summary>Scroll bars show on the client area, which holds the children, when these reach past it.</summary>
        public override bool AutoScroll
        {
            get { return this.ClientArea != null ? this.ClientArea.AutoScroll : base.AutoScroll; }
            set
            {
                if (this.ClientArea != null)
                    this.ClientArea.AutoScroll = value;
                else
                    base.AutoScroll = value;
            }
        }
        private UIElementBorderStyle borderStyle;

        /// <summary>The border drawn round the client area, which it leaves room for.</summary>
        public new UIElementBorderStyle BorderStyle
        {
            get { return this.borderStyle; }
            set
            {
                this.borderStyle = value;
                this.OnSizeChanged(System.EventArgs.Empty);
                this.PerformLayout();
                this.Invalidate();
            }
        }

        /// <summary>Inside the border.</summary>
        public override System.Drawing.Rectangle DisplayRectangle
        {
            get
            {
                System.Drawing.Rectangle r = base.DisplayRectangle;
                r.Inflate(-AppearancePainting.BorderWidth(this.borderStyle), -AppearancePainting.BorderWidth(this.borderStyle));
                return r;
            }
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            AppearancePainting.DrawBorder(e.Graphics, this.ClientRectangle, this.borderStyle, System.Drawing.Color.Empty);
        }
        public bool UseAppStyling { get; set; } = true;
        public DefaultableBoolean UseOsThemes { get; set; }
        private Infragistics.Win.UltraWinScrollBar.ScrollBarLook scrollBarLook;

        /// <summary>The look of the client area's scroll bars; they draw again as it changes.</summary>
        public Infragistics.Win.UltraWinScrollBar.ScrollBarLook ScrollBarLook
        {
            get
            {
                if (this.scrollBarLook == null)
                    this.ScrollBarLook = new Infragistics.Win.UltraWinScrollBar.ScrollBarLook();
                return this.scrollBarLook;
            }
            set
            {
                this.scrollBarLook = value ?? new Infragistics.Win.UltraWinScrollBar.ScrollBarLook();
                this.scrollBarLook.Changed += (sender, e) => this.ClientArea.InvalidateScrollBars();
                this.ClientArea.InvalidateScrollBars();
            }
        }

        /// <summary>The border style set (the stand-in resolves no default of its own).</summary>
        public UIElementBorderStyle BorderStyleResolved
        {
            get { return this.BorderStyle; }
        }

        /// <summary>Whether OS themes are used: unless set to False.</summary>
        public bool UseOsThemesResolved
        {
            get { return this.UseOsThemes != DefaultableBoolean.False; }
        }
    }
}
