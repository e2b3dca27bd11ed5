// Stand-in for the vendor control library (not its code): the appearances of one caption button: normal, under the mouse and pressed (made on first use).
namespace Infragistics.Win.UltraWinForm
{
    public class CaptionButtonAppearances
    {
        private Appearance appearance;
        private Appearance hotTrackAppearance;
        private Appearance pressedAppearance;

        /// <summary>Raised when a colour of one of the appearances changes (the caption draws again).</summary>
        internal event System.EventHandler Changed;

        private Appearance Hooked(Appearance appearance)
        {
            if (appearance != null)
                appearance.Changed += (sender, e) => { if (this.Changed != null) this.Changed(this, e); };
            return appearance;
        }

        public Appearance Appearance
        {
            get { return appearance ?? (appearance = Hooked(new Appearance())); }
            set { appearance = Hooked(value); }
        }

        public Appearance HotTrackAppearance
        {
            get { return hotTrackAppearance ?? (hotTrackAppearance = Hooked(new Appearance())); }
            set { hotTrackAppearance = Hooked(value); }
        }

        public Appearance PressedAppearance
        {
            get { return pressedAppearance ?? (pressedAppearance = Hooked(new Appearance())); }
            set { pressedAppearance = Hooked(value); }
        }
    }
}
