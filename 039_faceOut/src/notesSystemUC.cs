using System.Windows.Forms;

namespace faceOut
{
    /// <summary>
    /// The system notes of the selected customer on the Notes tab: last order, invoice, shipment and payment.
    /// Each setter stores the value and shows it on its line.
    /// </summary>
    public class notesSystemUC : UserControl
    {
        private readonly Label _lastOrderReceived = new Label { Dock = DockStyle.Top };
        private readonly Label _lastInvoiceGenerated = new Label { Dock = DockStyle.Top };
        private readonly Label _lastShipment = new Label { Dock = DockStyle.Top };
        private readonly Label _lastPaymentReceived = new Label { Dock = DockStyle.Top };

        public notesSystemUC()
        {
            // Docked to the top in reverse order, so they read top-down as listed.
            Controls.AddRange(new Control[] { _lastPaymentReceived, _lastShipment, _lastInvoiceGenerated, _lastOrderReceived });
        }

        private string _lastOrderReceivedValue;
        public string LastOrderReceived
        {
            get { return _lastOrderReceivedValue; }
            set { _lastOrderReceivedValue = value; _lastOrderReceived.Text = value; }
        }

        private string _lastInvoiceGeneratedValue;
        public string LastInvoiceGenerated
        {
            get { return _lastInvoiceGeneratedValue; }
            set { _lastInvoiceGeneratedValue = value; _lastInvoiceGenerated.Text = value; }
        }

        private string _lastShipmentValue;
        public string LastShipment
        {
            get { return _lastShipmentValue; }
            set { _lastShipmentValue = value; _lastShipment.Text = value; }
        }

        private string _lastPaymentReceivedValue;
        public string LastPaymentReceived
        {
            get { return _lastPaymentReceivedValue; }
            set { _lastPaymentReceivedValue = value; _lastPaymentReceived.Text = value; }
        }
    }
}
