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

        /// <summary>The appearances of the caption area and border, made on first use.</summary>
        public Appearance CaptionAreaAppearance
        {
            get { return captionAreaAppearance ?? (captionAreaAppearance = new Appearance()); }
            set { captionAreaAppearance = value; }
        }

        public Appearance CaptionAreaActiveAppearance
        {
            get { return captionAreaActiveAppearance ?? (captionAreaActiveAppearance = new Appearance()); }
            set { captionAreaActiveAppearance = value; }
        }

        public Appearance FormBorderAppearance
        {
            get { return formBorderAppearance ?? (formBorderAppearance = new Appearance()); }
            set { formBorderAppearance = value; }
        }

        /// <summary>The appearances of the caption's buttons.</summary>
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
