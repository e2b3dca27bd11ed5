// Stand-in for the vendor control library (not its code): the form-style settings of UltraFormManager.
using Infragistics.Win.UltraWinToolbars;

namespace Infragistics.Win.UltraWinForm
{
    public class FormStyleSettings
    {
        private readonly UltraFormManager owner;

        public FormStyleSettings(UltraFormManager owner)
        {
            this.owner = owner;
            CaptionButtonsAppearances buttons = this.CaptionButtonsAppearances;
            foreach (CaptionButtonAppearances button in new[] { buttons.CloseButtonAppearances, buttons.MaximizeButtonAppearances, buttons.MinimizeButtonAppearances, buttons.RestoreButtonAppearances, buttons.DefaultButtonAppearances })
                button.Changed += (sender, e) => owner.RedrawDockAreas();
        }

        /// <summary>A change of the appearance's colours draws the dock areas again.</summary>
        private Appearance Hooked(Appearance appearance)
        {
            if (appearance != null)
                appearance.Changed += (sender, e) => owner.RedrawDockAreas();
            return appearance;
        }

        private FormDisplayStyle formDisplayStyle;
        private UltraFormStyle style;

        /// <summary>How the caption and border are laid out (StyleLook); the dock areas draw again.</summary>
        public FormDisplayStyle FormDisplayStyle
        {
            get { return formDisplayStyle; }
            set { formDisplayStyle = value; owner.RedrawDockAreas(); }
        }

        private Appearance captionAreaAppearance;
        private Appearance captionAreaActiveAppearance;
        private Appearance formBorderAppearance;

        /// <summary>The appearances of the caption area (while the form is active, the active one's colours go over it) and border, made on first use; the dock areas draw again as they change.</summary>
        public Appearance CaptionAreaAppearance
        {
            get { return captionAreaAppearance ?? (captionAreaAppearance = Hooked(new Appearance())); }
            set { captionAreaAppearance = Hooked(value); }
        }

        public Appearance CaptionAreaActiveAppearance
        {
            get { return captionAreaActiveAppearance ?? (captionAreaActiveAppearance = Hooked(new Appearance())); }
            set { captionAreaActiveAppearance = Hooked(value); }
        }

        public Appearance FormBorderAppearance
        {
            get { return formBorderAppearance ?? (formBorderAppearance = Hooked(new Appearance())); }
            set { formBorderAppearance = Hooked(value); }
        }

        /// <summary>The appearances of the caption's buttons; the dock areas draw again as they change.</summary>
        public CaptionButtonsAppearances CaptionButtonsAppearances { get; } = new CaptionButtonsAppearances();

        /// <summary>The colours of the caption and border (StyleLook); the dock areas draw again.</summary>
        public UltraFormStyle Style
        {
            get { return style; }
            set { style = value; owner.RedrawDockAreas(); }
        }

        private string caption;

        /// <summary>The caption shows as the managed form's title.</summary>
        public string Caption
        {
            get { return caption; }
            set
            {
                caption = value;
                if (owner.Form != null)
                    owner.Form.Text = value;
            }
        }
    }
}
