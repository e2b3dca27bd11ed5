// Stand-in for the vendor control library (not its code): the appearances of one caption button: normal, under the mouse and pressed (made on first use).
namespace Infragistics.Win.UltraWinForm
{
    public class CaptionButtonAppearances
    {
        private Appearance appearance;
        private Appearance hotTrackAppearance;
        private Appearance pressedAppearance;

        public Appearance Appearance
        {
            get { return appearance ?? (appearance = new Appearance()); }
            set { appearance = value; }
        }

        public Appearance HotTrackAppearance
        {
            get { return hotTrackAppearance ?? (hotTrackAppearance = new Appearance()); }
            set { hotTrackAppearance = value; }
        }

        public Appearance PressedAppearance
        {
            get { return pressedAppearance ?? (pressedAppearance = new Appearance()); }
            set { pressedAppearance = value; }
        }
    }
}
