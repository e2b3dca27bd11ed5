using System.Windows.Forms;
using Infragistics.Win.FormattedLinkLabel;

namespace faceOut
{
    /// <summary>
    /// The sales reps' touches of the selected customer on the Notes tab. The caller empties
    /// LnkLblCustTouches, then sets a header ("time (rep)") and a description for each touch in turn:
    /// each set adds its text to the end of the label, so the label lists every touch.
    /// </summary>
    public class notesCustomerTouchesUC : UserControl
    {
        public UltraFormattedLinkLabel LnkLblCustTouches { get; } = new UltraFormattedLinkLabel { Dock = DockStyle.Fill };

        public notesCustomerTouchesUC()
        {
            Controls.Add(LnkLblCustTouches);
        }

        private string _customerTouchHeader;
        public string CustomerTouchHeader
        {
            get { return _customerTouchHeader; }
            set
            {
                _customerTouchHeader = value;
                LnkLblCustTouches.Value = LnkLblCustTouches.Value + value;
            }
        }

        private string _customerTouchDesc;
        public string CustomerTouchDesc
        {
            get { return _customerTouchDesc; }
            set
            {
                _customerTouchDesc = value;
                LnkLblCustTouches.Value = LnkLblCustTouches.Value + value;
            }
        }
    }
}
