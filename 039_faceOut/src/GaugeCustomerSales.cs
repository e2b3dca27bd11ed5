/*
 * A small user control that lays out a caption label, a five-layer linear gauge and a footer
 * label. It keeps a caption, footer, bar value and marker value as plain properties; setting them
 * only stores the value and does not change the gauge or the labels.
 */
using System;
using System.Windows.Forms;


namespace faceOut
{
    public partial class GaugeCustomerSales : UserControl
    {
        private string _gaugeCaption;
        public int GaugeMarkerValue
        {
            get { return _gaugeMarkerValue; }
            set { _gaugeMarkerValue = value; }
        }
        private int _gaugeBarValue;
        public int GaugeBarValue
        {
            get { return _gaugeBarValue; }
            set { _gaugeBarValue = value; }
        }
        private string _gaugeFooter;
        public string GaugeFooter
        {
            get { return _gaugeFooter; }
            set { _gaugeFooter = value; }
        }

        private int _gaugeMarkerValue;

        public string GaugeCaption
        {
            get { return _gaugeCaption; }
            set { _gaugeCaption = value; }
        }

        public GaugeCustomerSales()
        {
            // If building the designer layout throws, the message is shown and the control is
            // still constructed, possibly with only some children in place.
            try
            {
                InitializeComponent();
            }
            catch (Exception ex)
            {
                MessageBox.Show(ex.Message);
            }
        }
    }
}
