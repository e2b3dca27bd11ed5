/*
 * Lays out a picture on the left and a top-down column of nine labels beside it, then exposes one
 * property per label and one for the picture; each property keeps its own backing field, so a read
 * returns the last assigned value rather than reading the control back.
 */
using System.Drawing;
using System.Windows.Forms;

namespace faceOut
{
    /// <summary>
    /// The selected customer's card on the detail tab: picture, name, company, phone, fax and address.
    /// Each setter stores the value and shows it at once; the getter returns the stored value.
    /// </summary>
    public class CustomerDetailPane : UserControl
    {
        /// <summary>
        /// Zoom scales the image to fit the 100-pixel-wide box while keeping its aspect ratio.
        /// </summary>
        private readonly PictureBox _picture = new PictureBox { Dock = DockStyle.Left, Width = 100, SizeMode = PictureBoxSizeMode.Zoom };
        /// <summary>
        /// WrapContents is off so all nine labels stay in one column; lines past the bottom are cut
        /// off rather than wrapped into a second column.
        /// </summary>
        private readonly FlowLayoutPanel _lines = new FlowLayoutPanel { Dock = DockStyle.Fill, FlowDirection = FlowDirection.TopDown, WrapContents = false };
        private readonly Label _customerName = NewLine();
        private readonly Label _companyName = NewLine();
        private readonly Label _phoneNumber = NewLine();
        private readonly Label _faxNumber = NewLine();
        private readonly Label _emailAddress = NewLine();
        private readonly Label _custAddress = NewLine();
        private readonly Label _custAddressCity = NewLine();
        private readonly Label _custPostalCode = NewLine();
        private readonly Label _custCountry = NewLine();

        public CustomerDetailPane()
        {
            // The bold font is derived from the pane's current font, so only the name line differs
            // in weight.
            _customerName.Font = new Font(Font, FontStyle.Bold);
            // The array order here is the top-to-bottom order of the lines.
            _lines.Controls.AddRange(new Control[] { _customerName, _companyName, _phoneNumber, _faxNumber, _emailAddress, _custAddress, _custAddressCity, _custPostalCode, _custCountry });
            // The panel is added before the picture because docking is laid out from the last
            // control back, so the left-docked picture takes its strip first and the Fill panel
            // gets the rest; swapping the two calls lets the panel cover the picture.
            Controls.Add(_lines);
            Controls.Add(_picture);
        }

        /// <summary>
        /// Static because field initializers cannot call instance methods; AutoSize lets each line
        /// grow to fit its text.
        /// </summary>
        private static Label NewLine()
        {
            return new Label { AutoSize = true };
        }

        private Image _customerImage;
        public Image CustomerImage
        {
            get { return _customerImage; }
            // The same Image object goes to the field and the picture box; the pane never copies
            // or disposes it.
            set { _customerImage = value; _picture.Image = value; }
        }

        private string _customerNameValue;
        public string CustomerName
        {
            get { return _customerNameValue; }
            set { _customerNameValue = value; _customerName.Text = value; }
        }

        private string _companyNameValue;
        public string CompanyName
        {
            get { return _companyNameValue; }
            set { _companyNameValue = value; _companyName.Text = value; }
        }

        private string _phoneNumberValue;
        public string PhoneNumber
        {
            get { return _phoneNumberValue; }
            set { _phoneNumberValue = value; _phoneNumber.Text = value; }
        }

        private string _faxNumberValue;
        public string FaxNumber
        {
            get { return _faxNumberValue; }
            set { _faxNumberValue = value; _faxNumber.Text = value; }
        }

        private string _emailAddressValue;
        public string EmailAddress
        {
            get { return _emailAddressValue; }
            set { _emailAddressValue = value; _emailAddress.Text = value; }
        }

        private string _custAddressValue;
        public string CustAddress
        {
            get { return _custAddressValue; }
            set { _custAddressValue = value; _custAddress.Text = value; }
        }

        private string _custAddressCityValue;
        public string CustAddressCity
        {
            get { return _custAddressCityValue; }
            set { _custAddressCityValue = value; _custAddressCity.Text = value; }
        }

        private string _custPostalCodeValue;
        public string CustPostalCode
        {
            get { return _custPostalCodeValue; }
            set { _custPostalCodeValue = value; _custPostalCode.Text = value; }
        }

        private string _custCountryValue;
        public string CustCountry
        {
            get { return _custCountryValue; }
            set { _custCountryValue = value; _custCountry.Text = value; }
        }
    }
}
