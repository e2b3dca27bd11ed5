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
        public Appearance Appearance { get; set; } = new Appearance();
        public new UIElementBorderStyle BorderStyle { get; set; }
        public bool UseAppStyling { get; set; } = true;
        public DefaultableBoolean UseOsThemes { get; set; }
        public Infragistics.Win.UltraWinScrollBar.ScrollBarLook ScrollBarLook { get; set; } = new Infragistics.Win.UltraWinScrollBar.ScrollBarLook();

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
