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

        public FormDisplayStyle FormDisplayStyle { get; set; }
        public UltraFormStyle Style { get; set; }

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
