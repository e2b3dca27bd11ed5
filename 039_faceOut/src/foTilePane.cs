/*
 * A tile control that shows one customer's name, company, phone, fax, address and picture, and
 * carries further customer data for its container. The constructor builds the layout and then
 * hooks every child control. A click or double-click on any part of the tile is then raised as the
 * tile's own event, and pressing a mouse button on it gives the tile focus. The display properties
 * write straight through to their labels or picture pane. IsActiveTile swaps the background pane's
 * style set and restores the previous one afterwards.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.Misc;

namespace faceOut
{
    public partial class foTilePane : UserControl
    {
        public foTilePane()
        {
            try
            {
                InitializeComponent();
            }
            catch (Exception ex)
            {
                MessageBox.Show(ex.Message);
            }

            // Only the children present after InitializeComponent get these handlers; a control
            // added later will not forward its clicks.
            foreach (Control ctrl in Controls)
            {
                ctrl.Click += ControlClick;
                ctrl.DoubleClick += ControlDoubleClick;
                ctrl.MouseDown += ControlMouseDown;
            }
        }

        public delegate void ClickEventHandler(object sender, EventArgs e);
        /// <summary>
        /// These declarations hide the inherited Control events, so only subscribers holding a
        /// foTilePane reference receive them. The empty delegate means raising them never needs a
        /// null check.
        /// </summary>
        public event ClickEventHandler Click = delegate { };
        public event ClickEventHandler DoubleClick = delegate { };
        /// <summary>
        /// Re-raised with the tile as sender, so handlers see the tile rather than the label or
        /// picture that was clicked.
        /// </summary>
        private void ControlClick(object sender, EventArgs e) { Click(this, e); }
        private void ControlDoubleClick(object sender, EventArgs e) { DoubleClick(this, e); }
        /// <summary>
        /// Focusing the tile, not the pressed child, keeps keyboard focus on the tile wherever it
        /// is clicked.
        /// </summary>
        private void ControlMouseDown(object sender, MouseEventArgs e)
        { Focus(); }

        /// <summary>
        /// These values are only stored; nothing in this control displays them.
        /// </summary>
        public string CustomerId { get; set; }
        public string TotalSales { get; set; }
        public string TargetSales { get; set; }
        public string LastOrderReceived { get; set; }
        public string LastInvoiceGenerated { get; set; }
        public string LastShipment { get; set; }
        public string LastPaymentReceived { get; set; }

        private bool _isActiveTile = false;
        private string _inactiveStyleSetName = "";
        public bool IsActiveTile { get { return _isActiveTile; }
                                   set
                                    {
                                        // The current style is saved only while the tile is
                                        // inactive, so setting true twice keeps the saved name.
                                        // Example: a pane on CustomerDataUltraTile set true saves
                                        // that name and switches to ActiveTileStyleSet; set false,
                                        // it gets CustomerDataUltraTile back.
                                        if (!_isActiveTile) _inactiveStyleSetName = foTilePanel.StyleSetName;
                                        _isActiveTile = value;
                                        foTilePanel.StyleSetName = value? "ActiveTileStyleSet" : _inactiveStyleSetName;
                                    } }
        public int Index { get; set; }

        private Image _customerImage;
        public Image CustomerImage
        {
            get { return _customerImage; }
            set
            {
                _customerImage = value;
                // The picture is shown as the pane's background image, replacing any earlier one.
                CustImagePane.Appearance.ImageBackground = _customerImage;
            }
        }

        public double Latitude { get; set; }
        public double Longitude { get; set; }

        private string _customerName;
        public string CustomerName 
        {
            get { return _customerName; }
            set
            {
                // Like the setters below, this stores the value and copies it into its label. The
                // getter returns the stored value, not the label text.
                _customerName = value;
                CustomerNameLabel.Text = _customerName;
            }
        }

        private string _companyName;
        public string CompanyName
        {
            get { return _companyName; }
            set
            {
                _companyName = value;
                CompanyNameLabel.Text = _companyName;
            }
        }

        private string _phoneNumber;
        public string PhoneNumber
        {
            get { return _phoneNumber; }
            set
            {
                _phoneNumber = value;
                PhoneNumberLabel.Text = _phoneNumber;
            }
        }

        private string _faxNumber;
        public string FaxNumber
        {
            get { return _faxNumber; }
            set
            {
                _faxNumber = value;
                FaxNumberLabel.Text = _faxNumber;
            }
        }

        /// <summary>
        /// Unlike the other contact fields, the email address has no label and is only stored.
        /// </summary>
        public string EmailAddress { get; set; }

        private string _custAddress;
        public string CustomerAddress
        {
            get { return _custAddress; }
            set
            {
                _custAddress = value;
                CustAddressLabel.Text = _custAddress;
            }
        }

        private string _custAddressCity;
        public string CustomerCity
        {
            get { return _custAddressCity; }
            set
            {
                _custAddressCity = value;
                CustAddressCityLabel.Text = _custAddressCity;
            }
        }

        private string _custZipCode;
        public string CustomerAddressZip
        {
            get { return _custZipCode; }
            set
            {
                _custZipCode = value;
                CustPostalCodeLabel.Text = _custZipCode;
            }
        }

        private string _custCountry;
        public string CustomerAddressCountry
        {
            get { return _custCountry; }
            set
            {
                _custCountry = value;
                CustAddressCountryLabel.Text = _custCountry;
            }
        }

        private void CompanyNameLabelLinkClicked(
            object sender,
            Infragistics.Win.FormattedLinkLabel.LinkClickedEventArgs e)
        {
        }
    }
}
