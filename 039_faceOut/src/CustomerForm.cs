/*
 * Loads customers, their sales notes and orders from two XML files into a collection, then builds
 * a pair of tiles per customer: one on the home tile panel and one on the list tile panel.
 * Clicking a tile on either panel marks the matching tile on both panels as active. It also fills
 * the detail pane and notes controls, moves a hosted WPF geographic map to the customer, and
 * rebuilds the sales chart and gauges from random numbers seeded by the tile's index. Load order
 * matters: data is read first, tiles are built from it, and the map host and style popup are
 * created afterwards.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using System.Windows.Forms.Integration;
using System.Windows.Media;
using Infragistics.Controls.Charts;
using Infragistics.Controls.Maps;
using Infragistics.Shared;
using Infragistics.UltraChart.Shared.Styles;
using Infragistics.Win;
using Infragistics.Win.AppStyling;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinListView;
using Infragistics.Win.UltraWinTabControl;
using Infragistics.Win.UltraWinGauge;
using System.Linq;
using System.Collections.ObjectModel;
using System.Collections.Generic;
using System.Xml.Linq;
using System.Data;
using System.IO;
using System.Threading;
using System.Text;

namespace faceOut {
    public partial class CustomerForm : Form {
        #region Fields

        /// <summary>
        /// True until the Map tab has been shown once; the first time that tab is selected it
        /// triggers a centering of the map.
        /// </summary>
        private bool _firstTimeMapDisplayed;

        //Fields for controls
        private UltraTile _homeTile;
        /// <summary>
        /// Point at the tile and pane pair made by the latest PopulateCustomerTiles call; HydrateUi
        /// fills them right after, so they are only meaningful between those two calls.
        /// </summary>
        private UltraTile _listTile;
        private foTilePane _homeCustUc;
        private foTilePane _listCustUc;
        /// <summary>
        /// Created with each tile pair but never placed on a panel.
        /// </summary>
        private inactiveCustomerTile _listInactiveTile;
        /// <summary>
        /// Current and previous selected home panes; when the selection changes, the previous
        /// pane's IsActiveTile is switched off.
        /// </summary>
        private foTilePane _currentHomePanel;
        private foTilePane _previousHomePanel;

        /// <summary>
        /// Current and previous selected list panes; the previous one's CustomerId decides whether
        /// the map, chart and gauges need rebuilding.
        /// </summary>
        private foTilePane _currentListPanel;
        private foTilePane _previousListPanel;

        /// <summary>
        /// _randomNext is reseeded with the selected pane's Index, and GetChartData seeds
        /// _randomGen from it, so each customer always gets the same chart values.
        /// </summary>
        private Random _randomGen;
        private Random _randomNext;
        /// <summary>
        /// Filled once by GetCustomerData; tile indexes and every lookup by id refer to this
        /// collection.
        /// </summary>
        private Collection<Customer> _customerCollection;
        private StylePopUp _stylePop;
        /// <summary>
        /// Hosts the WPF map on the Map tab page; the map's first series is replaced with the
        /// selected customer's location on every centering.
        /// </summary>
        private ElementHost _xamHost;

        private XamGeographicMap _xamGeoMap;
        /// <summary>
        /// Set after InitializeComponent so the first SelectedTabChanging event on the main tab
        /// control is ignored rather than cancelled.
        /// </summary>
        private bool _isInitializingApp;

        #endregion //Fields

        #region Constructor
        /// <summary>
        /// Builds the designer controls; any exception is only shown in a message box, so the form
        /// may open partly built.
        /// </summary>
        public CustomerForm() {
            try {
                InitializeComponent();
                _isInitializingApp = true;

            }
            catch (System.Exception ex) {

                System.Windows.Forms.MessageBox.Show(ex.Message);
            }
        }

        #endregion //Constructor

        #region Events
        /// <summary>
        /// Runs once when the form loads: it reads the data, creates the tiles, hosts the map,
        /// loads the default style and fills the style popup.
        /// </summary>
        private void CustomerFormLoad(object sender, EventArgs e) {
            // The home panel is hidden while one tile per customer is added, then shown again
            // after all tiles are in place.
            homeTileControl.Visible = false;
            _firstTimeMapDisplayed = true;

            //Fill Customer Collection
            GetCustomerData();

            // The tile index equals the customer's position in the collection; it later seeds the
            // per-customer random chart data.
            for (var i = 0; i < _customerCollection.Count; i++) {
                HydrateUi(i);
            }

            homeTileControl.Visible = true;

            // Seed 0 gives a fixed sequence until a tile is clicked and the generator is reseeded
            // with that tile's Index.
            _randomNext = new Random(0);

            // The symbol series below starts empty; CenterMap replaces its items with a single
            // point whose X is the longitude and whose Y is the latitude.
            _xamHost = new ElementHost { Height = 300, Dock = System.Windows.Forms.DockStyle.Fill };
            mapTabPage.Controls.Add(_xamHost);

            //Setting up a new symbol series to show the customers on the map and then populating it with the customers in our collection
            var symbolSeries = new GeographicSymbolSeries {
                ItemsSource = new List<System.Windows.Point>(),
                MarkerType = MarkerType.Triangle,
                MarkerBrush = new SolidColorBrush(Colors.Red),
                LatitudeMemberPath = "Y",
                LongitudeMemberPath = "X"
            };

            _xamGeoMap = new XamGeographicMap {
                OverviewPlusDetailPaneVisibility = System.Windows.Visibility.Collapsed,
                Series = {
                    symbolSeries
                }
            };

            _xamHost.Child = _xamGeoMap;

            //Set default style based on metro
            CurrentStyle.CurrentStyleName = Properties.Resources.NoStyleLoadedMsg;

            // The Metro library is read from the Styles folder next to the startup folder; if it
            // is missing or fails to load, a message is shown and the name stays the no-style
            // text.
            try {
                using (var styleStream = new FileStream(LocalStyleLibrariesFolder.FullName + "\\Metro.isl", FileMode.Open)) {
                    StyleManager.Load(styleStream);
                }
                CurrentStyle.CurrentStyleName = "Metro";
            }
            catch (Exception ex) {
                System.Windows.Forms.MessageBox.Show(ex.Message);
                CurrentStyle.CurrentStyleName = Properties.Resources.NoStyleLoadedMsg;
            }

            // The popup must exist before CreateApplicationStyleList runs, because that method
            // adds its items to the popup's styleListView control.
            _stylePop = new StylePopUp();
            CreateApplicationStyleList();
        }

        /// <summary>
        /// After the skipped first event, leaving the current tab is cancelled until a home tile
        /// has been clicked, so the list tab never opens without a selected customer.
        /// </summary>
        private void UltraTabControl1SelectedTabChanging(object sender, SelectedTabChangingEventArgs e) {
            //Fix for first Change Event fire.  
            if (_isInitializingApp) {
                _isInitializingApp = false;
                return;
            }

            if (_currentHomePanel == null) {
                e.Cancel = true;
            }
        }

        private void UltraTabControl1SelectedTabChanged(object sender, SelectedTabChangedEventArgs e) {
            // The back link appears only when a tab other than the first (home) tab is selected.
            linkLabelBack.Visible = ultraTabControl1.SelectedTab != ultraTabControl1.Tabs[0];
        }

        private void LinkLabelBackClick(object sender, EventArgs e) {
            ultraTabControl1.Tabs[0].Selected = true;
        }

        private void LinkLabelBackDoubleClick(object sender, EventArgs e) {
            ultraTabControl1.Tabs[0].Selected = true;
        }

        //**Route Click eventing from UCs to containing form
        private void HomeCustUcClick(object sender, EventArgs e) {
            // A null EventArgs marks an internal call routed from the list side; in that case the
            // sender is a list pane, and the loop swaps it for the home pane that has the same
            // CustomerId.
            _currentHomePanel = sender as foTilePane;

            if (_currentHomePanel == null) {
                return;
            }

            if (e == null) {
                foreach (UltraTile item in homeTileControl.Tiles) {
                    if (item.Controls[0] is foTilePane && ((foTilePane)item.Controls[0]).CustomerId == _currentHomePanel.CustomerId) {
                        _currentHomePanel = (foTilePane)item.Controls[0];
                        break;
                    }
                }
            }

            // The newly selected pane is highlighted first, and the previous one is unhighlighted
            // only if it is a different pane, so clicking the same tile twice keeps it
            // highlighted.
            _currentHomePanel.IsActiveTile = true;

            if (_previousHomePanel != null && _previousHomePanel != _currentHomePanel) {
                _previousHomePanel.IsActiveTile = false;
            }

            _previousHomePanel = _currentHomePanel;

            // The null EventArgs tells ListCustUcClick not to call back into this method, which
            // ends the mutual routing after one round.
            ListCustUcClick(_currentHomePanel, null);
        }

        //Double-Click on Tile
        private void HomeCustUcDoubleClick(object sender, EventArgs e) {
            // Switches to the list tab and selects the same customer there; the null EventArgs
            // makes ListCustUcClick look up the list pane by CustomerId.
            var customerTile = sender as foTilePane;

            ultraTabControl1.Tabs[1].Selected = true;
            ListCustUcClick(customerTile, null);
        }


        /// <summary>
        /// Selects a customer on the list panel. When the call comes from a real click, it also
        /// routes to HomeCustUcClick so the home panel follows the selection. When EventArgs is
        /// null, it only resolves the list pane with the same CustomerId.
        /// </summary>
        private void ListCustUcClick(object sender, EventArgs e) {
            _currentListPanel = sender as foTilePane;

            if (_currentListPanel == null) {
                return;
            }

            // The detail pane is filled by customer id before the pane lookup, so it works whether
            // the sender is a home pane or a list pane.
            UpdateCustomerDetailPane(_currentListPanel.CustomerId);

            if (e == null) {
                foreach (UltraTile item in listTileControl.Tiles) {
                    if (item.Controls[0] is foTilePane && ((foTilePane)item.Controls[0]).CustomerId == _currentListPanel.CustomerId) {
                        _currentListPanel = (foTilePane)item.Controls[0];
                        break;
                    }
                }
            }
            else {
                // This nested call comes back here with null EventArgs and completes the
                // selection, including map and chart and updating _previousListPanel; when the
                // outer call continues, the ids then match, so nothing is rebuilt a second time.
                HomeCustUcClick(_currentListPanel, null);
            }

            // A pane with the id "*****" serves as the first previous selection, so the first real
            // selection always counts as a change.
            if (_previousListPanel == null) {
                _previousListPanel = new foTilePane { CustomerId = "*****" };
            }

            // The map, chart and gauges are rebuilt only when the customer id changes; for
            // example, clicking the same list tile again only re-runs the detail pane update.
            if (_previousListPanel.CustomerId != _currentListPanel.CustomerId) {
                CenterMap(_currentListPanel.CustomerId);
                _currentListPanel.IsActiveTile = true;

                // Reseeding with Index makes GetChartData draw the same values every time this
                // customer is selected.
                _randomNext = new Random(_currentListPanel.Index);
                GetChartData();

                _previousListPanel.IsActiveTile = false;
            }

            _previousListPanel = _currentListPanel;
        }

        /// <summary>
        /// Brings an open popup to the front. If the popup was closed and disposed, it is rebuilt
        /// together with its style list before it is shown again.
        /// </summary>
        private void LinkLabelStylePopClick(object sender, EventArgs e) {
            if (_stylePop.Visible) {
                _stylePop.BringToFront();
            }
            else {
                if (_stylePop.IsDisposed) {
                    _stylePop = new StylePopUp();
                    CreateApplicationStyleList();
                }

                _stylePop.Show();
                // The location is set after Show, so each time the popup opens it appears at the
                // same fixed screen point.
                _stylePop.Location = new Point(400, 200);
            }
        }

        private void UltraTabControl2SelectedTabChanged(object sender, SelectedTabChangedEventArgs e) {
            //load map the first time it is open
            var tabControl = sender as UltraTabControl;

            // Only the first visit to the tab keyed "Map" centers the map here; later visits keep
            // whatever the last selection set.
            if (tabControl != null && (_firstTimeMapDisplayed && tabControl.SelectedTab.Key == "Map")) {
                CenterMap(_currentListPanel.CustomerId);
                _firstTimeMapDisplayed = false;
            }
        }

        #endregion //Events

        #region Methods

        /// <summary>
        /// Builds _customerCollection from Customers.xml and CustomerSales.xml in the Data folder
        /// beside the startup folder. Every element and attribute read must be present, because
        /// .Value is read from each of them directly.
        /// </summary>
        public void GetCustomerData() {
            _customerCollection = new Collection<Customer>();

            // Both documents are fully loaded before any parsing, and a load failure is not caught
            // here.
            var contactsDoc = XDocument.Load(System.Windows.Forms.Application.StartupPath + "\\..\\Data\\Customers.xml");
            var salesDoc = XDocument.Load(System.Windows.Forms.Application.StartupPath + "\\..\\Data\\CustomerSales.xml");

            var customers = from customer in contactsDoc.Descendants("Customer")
                            select new {
                                // Each field comes from a child element of a Customer element in
                                // Customers.xml.
                                CustomerID = customer.Element("CustomerID").Value,
                                CompanyName = customer.Element("CompanyName").Value,
                                ContactName = customer.Element("ContactName").Value,
                                ContactTitle = customer.Element("ContactTitle").Value,
                                Address = customer.Element("Address").Value,
                                City = customer.Element("City").Value,
                                PostalCode = customer.Element("PostalCode").Value,
                                Country = customer.Element("Country").Value,
                                Latitude = customer.Element("Latitude").GetDoubleValue(),
                                Longitude = customer.Element("Longitude").GetDoubleValue(),
                                Phone = customer.Element("Phone").Value,
                                Fax = customer.Element("Fax").Value,
                                ImageResourcePath = customer.Element("ImageResourcePath").Value
                            };


            // For each contact, the whole sales document is queried again and scanned for entries
            // with the same CustomerID.
            foreach (var contact in customers) {
                //populate Customer instance using generic collection
                Customer currentCustomer = new Customer {
                    Address = contact.Address,
                    City = contact.City,
                    CompanyName = contact.CompanyName,
                    ContactName = contact.ContactName,
                    ContactTitle = contact.ContactTitle,
                    Country = contact.Country,
                    CustomerID = contact.CustomerID,
                    Fax = contact.Fax,
                    ImageResourcePath = contact.ImageResourcePath,
                    Latitude = contact.Latitude,
                    Longitude = contact.Longitude,
                    Phone = contact.Phone,
                    PostalCode = contact.PostalCode
                };

                // SalesNote attributes give the four last-activity strings that later feed the
                // notes control; highlights and orders stay as raw elements until further parsing
                // below.
                var sales = from customerSale in salesDoc.Descendants("Customer")
                            select new {
                                CustomerID = customerSale.Element("CustomerID").Value,
                                TotalSales = customerSale.Element("TotalSales").GetDoubleValue(),
                                TargetSales = customerSale.Element("TargetSales").GetDoubleValue(),
                                LastOrderReceived = customerSale.Element("SalesNote").Attribute("LastOrderReceived").Value,
                                LastInvoiceGenerated = customerSale.Element("SalesNote").Attribute("LastInvoiceGenerated").Value,
                                LastShipment = customerSale.Element("SalesNote").Attribute("LastShipment").Value,
                                LastPaymentReceived = customerSale.Element("SalesNote").Attribute("LastPaymentReceived").Value,
                                SalesHighlights = customerSale.Elements("SalesHighlights"),
                                SalesData = customerSale.Elements("SalesData")
                            };

                // A customer is added to the collection once for each matching sales entry, so a
                // contact without a sales entry never appears in the UI.
                foreach (var sale in sales) {
                    if (sale.CustomerID != currentCustomer.CustomerID) {
                        continue;
                    }

                    //*Populate Customer Sales Info***
                    CustomerSalesInfo customerSalesInfoInstance = new CustomerSalesInfo {
                        CustomerID = sale.CustomerID,
                        TotalSales = sale.TotalSales,
                        TargetSales = sale.TargetSales,
                        SalesNote = new SalesNote {
                            LastInvoiceGenerated = sale.LastInvoiceGenerated,
                            LastOrderReceived = sale.LastOrderReceived,
                            LastShipment = sale.LastShipment,
                            LastPaymentReceived = sale.LastPaymentReceived
                        }
                    };

                    //Populate SalesHighlight instances in customerSalesInfo
                    XDocument salesHighlightsDoc = new XDocument(sale.SalesHighlights);

                    // The highlights are wrapped in a document so that Descendants can find each
                    // nested SalesHighlight with its Time, Rep and Note attributes.
                    var salesHighlights = from salesHighlight in salesHighlightsDoc.Descendants("SalesHighlight")
                                          select new {
                                              Time = salesHighlight.Attribute("Time").Value,
                                              Rep = salesHighlight.Attribute("Rep").Value,
                                              Note = salesHighlight.Attribute("Note").Value
                                          };

                    // The highlights are kept in document order; UpdateCustomerDetailPane later
                    // goes through them by index.
                    customerSalesInfoInstance.SalesHighlights = new Collection<SalesHighlight>();

                    foreach (var sh in salesHighlights) {
                        SalesHighlight salesHighlightInstance = new SalesHighlight {
                            Note = sh.Note,
                            Rep = sh.Rep,
                            Time = sh.Time
                        };

                        customerSalesInfoInstance.SalesHighlights.Add(salesHighlightInstance);
                    }


                    XDocument salesDocument = new XDocument(sale.SalesData);

                    // Each Order element yields its attribute strings plus the raw OrderDetail
                    // children, which are parsed for each order.
                    var orders = from order in salesDocument.Descendants("Order")
                                 select new {
                                     OrderID = order.Attribute("orderID").Value,
                                     OrderDate = order.Attribute("OrderDate").Value,
                                     ShippedDate = order.Attribute("ShipDate").Value,
                                     Freight = order.Attribute("Freight").Value,
                                     ShipName = order.Attribute("ShipName").Value,
                                     ShipAddress = order.Attribute("ShipAddress").Value,
                                     ShipCity = order.Attribute("ShipCity").Value,
                                     ShipPostalCode = order.Attribute("ShipPostalCode").Value,
                                     ShipCountry = order.Attribute("ShipCountry").Value,
                                     OrderDetails = order.Elements("OrderDetail")
                                 };

                    //Construct Orders
                    Collection<Order> tempOrders = new Collection<Order>();

                    foreach (var order in orders) {
                        //**Hack for Windows decimal separator property values
                        string unitPriceOrder = order.Freight;
                        // OrderID passes through the same separator replacement as Freight and is
                        // then parsed with Convert.ToInt16, so it has to fit in a 16-bit signed
                        // range.
                        string quantityValue = order.OrderID;
                        // Only cultures whose decimal separator is ',' get '.' turned into ','. Other
                        // cultures parse the raw text with the current culture.
                        if (Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator == ",") {
                            unitPriceOrder = unitPriceOrder.Replace('.', ',');
                            quantityValue = quantityValue.Replace('.', ',');
                        }

                        // A failure while parsing an order or any of its details only shows a
                        // message; that order is left out, and the remaining orders still load.
                        try {
                            Order anOrder = new Order {
                                Freight = Convert.ToDouble(unitPriceOrder),
                                OrderDate = order.OrderDate,
                                OrderID = Convert.ToInt16(quantityValue),
                                ShipAddress = order.ShipAddress,
                                ShipCity = order.ShipCity,
                                ShipCountry = order.ShipCountry,
                                ShipPostalCode = order.ShipPostalCode,
                                ShipName = order.ShipName,
                            };

                            //Create OrderDetails
                            Collection<OrderDetail> orderDetailsCollection = new Collection<OrderDetail>();
                            foreach (XElement xmlOrderDetail in order.OrderDetails) {
                                XDocument orderDetailDoc = new XDocument(xmlOrderDetail);

                                var odQuery = from orderDetail in orderDetailDoc.Descendants("OrderDetail")
                                              select new {
                                                  ProductName = orderDetail.Attribute("ProductName").Value,
                                                  UnitPrice = orderDetail.Attribute("unitPrice").Value,
                                                  Quantity = orderDetail.Attribute("Quantity").Value
                                              };

                                foreach (var od in odQuery) {
                                    //**Hack for Windows decimal separator property values
                                    string UnitPrice = od.Quantity;
                                    // The two local names are crossed: the local UnitPrice holds
                                    // the Quantity attribute and fills Quantity, while the local
                                    // Quantity holds unitPrice and fills UnitPrice, so each field
                                    // gets its own attribute.
                                    string Quantity = od.UnitPrice;

                                    if (Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator == ",") {
                                        UnitPrice = UnitPrice.Replace('.', ',');
                                        Quantity = Quantity.Replace('.', ',');
                                    }

                                    OrderDetail detailInstance = new OrderDetail {
                                        ProductName = od.ProductName,
                                        Quantity = Convert.ToInt32(UnitPrice),
                                        UnitPrice = Convert.ToDouble(Quantity)
                                    };

                                    orderDetailsCollection.Add(detailInstance);
                                }
                            }

                            // Each order gets its own detail collection, which is attached only
                            // after all of its details have parsed.
                            anOrder.OrderDetails = orderDetailsCollection;
                            tempOrders.Add(anOrder);
                        }
                        catch (Exception ex) {
                            System.Windows.Forms.MessageBox.Show(ex.Message);
                        }
                    }

                    customerSalesInfoInstance.Orders = tempOrders;
                    currentCustomer.CustomerSalesInfo = customerSalesInfoInstance;
                    _customerCollection.Add(currentCustomer);
                }
            }
        }

        /// <summary>
        /// Creates one tile pair and copies customer idx into both panes; it relies on
        /// PopulateCustomerTiles having just set _homeCustUc and _listCustUc.
        /// </summary>
        private void HydrateUi(int idx) {
            //Create and bind our recycled UserControl list
            PopulateCustomerTiles(idx);

            _homeCustUc.CustomerId = _customerCollection[idx].CustomerID;

            //get the name of image
            string[] imageNameArray = _customerCollection[idx].ImageResourcePath.Split('.');
            // The segment before the last '.' names the resource; for example, "img.photo.png"
            // gives "photo". The path needs at least one '.'.
            string imageName = imageNameArray[imageNameArray.Length - 2];

            Type t = typeof(Properties.Resources);
            // The resource property is read by reflection on Properties.Resources; anything that
            // is not an Image becomes null because of the as cast.
            _homeCustUc.CustomerImage = t.InvokeMember(imageName, System.Reflection.BindingFlags.Static | System.Reflection.BindingFlags.Public | System.Reflection.BindingFlags.NonPublic | System.Reflection.BindingFlags.GetProperty, null, null, null) as Image;

            _homeCustUc.CustomerName = _customerCollection[idx].ContactName;
            _homeCustUc.CompanyName = _customerCollection[idx].CompanyName;
            _homeCustUc.CustomerAddress = _customerCollection[idx].Address;
            _homeCustUc.CustomerCity = _customerCollection[idx].City;
            _homeCustUc.CustomerAddressZip = _customerCollection[idx].PostalCode;
            _homeCustUc.CustomerAddressCountry = _customerCollection[idx].Country;
            _homeCustUc.Latitude = _customerCollection[idx].Latitude;
            _homeCustUc.Longitude = _customerCollection[idx].Longitude;
            _homeCustUc.PhoneNumber = _customerCollection[idx].Phone;
            _homeCustUc.FaxNumber = _customerCollection[idx].Fax;

            // The list pane gets the same values as the home pane; its Index was already set in
            // PopulateCustomerTiles.
            _listCustUc.CustomerId = _customerCollection[idx].CustomerID;
            _listCustUc.CustomerImage = t.InvokeMember(imageName, System.Reflection.BindingFlags.Static | System.Reflection.BindingFlags.Public | System.Reflection.BindingFlags.NonPublic | System.Reflection.BindingFlags.GetProperty, null, null, null) as Image;
            _listCustUc.CustomerName = _customerCollection[idx].ContactName;
            _listCustUc.CompanyName = _customerCollection[idx].CompanyName;
            _listCustUc.CustomerAddress = _customerCollection[idx].Address;
            _listCustUc.CustomerCity = _customerCollection[idx].City;
            _listCustUc.CustomerAddressZip = _customerCollection[idx].PostalCode;
            _listCustUc.CustomerAddressCountry = _customerCollection[idx].Country;
            _listCustUc.Latitude = _customerCollection[idx].Latitude;
            _listCustUc.Longitude = _customerCollection[idx].Longitude;
            _listCustUc.PhoneNumber = _customerCollection[idx].Phone;
            _listCustUc.FaxNumber = _customerCollection[idx].Fax;
        }

        /// <summary>
        /// Each call adds a new home tile and a new list tile at the end of their panels and wires
        /// their events. Calling it twice for the same index gives duplicate tiles.
        /// </summary>
        private void PopulateCustomerTiles(int index) {
            _homeTile = new UltraTile();
            _homeCustUc = new foTilePane { Index = index };

            _listTile = new UltraTile();
            _listCustUc = new foTilePane();

            _listInactiveTile = new inactiveCustomerTile();

            //Add home tab collection
            _homeTile.Control = _homeCustUc;
            homeTileControl.Tiles.Add(_homeTile);
            // The state-change button is hidden on both tiles.
            _homeTile.Settings.ShowStateChangeButton = DefaultableBoolean.False;

            //Add list tab collection
            _listTile.Control = _listCustUc;
            listTileControl.Tiles.Add(_listTile);
            _listTile.Settings.ShowStateChangeButton = DefaultableBoolean.False;

            _listCustUc.Index = index;

            //Hook up events
            _listCustUc.Click += ListCustUcClick;
            _homeCustUc.DoubleClick += HomeCustUcDoubleClick;
            _homeCustUc.Click += HomeCustUcClick;
        }

        /// <summary>
        /// Builds a one-row, twelve-column table of random sales values, binds it to the column
        /// chart and sets four gauge markers from its scaled total. It needs _randomNext and
        /// _currentListPanel to be set.
        /// </summary>
        public void GetChartData() {
            ultraChart1.ChartType = ChartType.ColumnChart;
            ultraChart1.ColumnChart.ColumnSpacing = 1;

            DataTable table = new DataTable();

            var time = DateTime.Now;
            var monthNumber = time.Month;

            // MonthGenitiveNames includes an empty thirteenth entry, which the filter removes so
            // that twelve names remain, indexed from zero.
            var monthNames = Thread.CurrentThread.CurrentCulture.DateTimeFormat.MonthGenitiveNames.Where(m => !string.IsNullOrEmpty(m)).ToArray();
            // Starting at the current month number as an index gives the next month first; for
            // example, in March the indexes are 3 through 11, then 0, 1 and 2, so the columns run
            // from April to March and end with the current month.
            while (table.Columns.Count < 12) {
                if (monthNumber == 12) {
                    //zero based
                    monthNumber = 0;
                }

                table.Columns.Add(new DataColumn(monthNames[monthNumber], typeof(double)));
                monthNumber++;
            }

            // Taking the seed from _randomNext, which was reseeded with the pane's Index, makes
            // the whole chart and gauge sequence repeat for the same customer.
            _randomGen = new Random(_randomNext.Next());

            // Each of the twelve values lies between 0 and 1199; the first one is drawn separately
            // but from the same range.
            var startingPoint = _randomGen.Next(0, 1200);
            table.Rows.Add(startingPoint, _randomGen.Next(1200), _randomGen.Next(1200), _randomGen.Next(1200), _randomGen.Next(1200),
                _randomGen.Next(1200), _randomGen.Next(1200), _randomGen.Next(1200), _randomGen.Next(1200),
                _randomGen.Next(1200), _randomGen.Next(1200), _randomGen.Next(1200));

            // The twelve values are summed, divided by 2000 and truncated, so the result is
            // between 0 and 7; for example, a total of 7000 gives 3.
            var average = (int)(table.Rows.Cast<DataRow>()
                                    .SelectMany(dr => dr.ItemArray)
                                    .Cast<double>()
                                    .Sum() / 2000d);

            ((Infragistics.UltraGauge.Resources.GaugeMarker)((Infragistics.UltraGauge.Resources.LinearGauge)ultraGauge1.Gauges[3]).Scales[0].Markers[0]).Value = average;
            ((Infragistics.UltraGauge.Resources.GaugeMarker)((Infragistics.UltraGauge.Resources.LinearGauge)ultraGauge2.Gauges[3]).Scales[0].Markers[0]).Value = average * 1.2;

            ((Infragistics.UltraGauge.Resources.GaugeMarker)((Infragistics.UltraGauge.Resources.LinearGauge)ultraGauge1.Gauges[4]).Scales[0].Markers[0]).Value = average * _randomGen.Next(50, 200) / 100d;
            ((Infragistics.UltraGauge.Resources.GaugeMarker)((Infragistics.UltraGauge.Resources.LinearGauge)ultraGauge2.Gauges[4]).Scales[0].Markers[0]).Value = average * _randomGen.Next(100) / 100d;

            // Binding comes after the gauges are set; the title text is then formatted with the
            // selected pane's company name.
            ultraChart1.DataSource = table;
            ultraChart1.DataBind();

            ultraChart1.TitleTop.Text = string.Format(Properties.Resources.ChartTitle, _currentListPanel.CompanyName);
            ultraChart1.TitleTop.HorizontalAlign = StringAlignment.Center;
            ultraChart1.TitleTop.Font = new Font("Segoe", 11.0f);
            ultraChart1.TitleTop.FontColor =
                ColorTranslator.FromHtml("#565656");

            // Loads the chart preset file from the Presets folder; if it fails, a message is shown
            // and the chart keeps the settings made above.
            try {
                ultraChart1.LoadPreset(DefaultPresetsFolder.FullName + "\\Chart_MetroTheme.xml", false);
            }
            catch (Exception ex) {
                System.Windows.Forms.MessageBox.Show(ex.Message);
            }
        }

        /// <summary>
        /// Fills the detail pane and both notes controls from the customer with the given id, or
        /// shows a not-found message when no customer matches.
        /// </summary>
        private void UpdateCustomerDetailPane(string customerId) {
            var thisCustomer = GetCustomerById(customerId);

            if (thisCustomer != null) {
                string imageName;
                customerDetailPane1.CustomerName = thisCustomer.ContactName;

                //get the name of image
                var imageNameParts = thisCustomer.ImageResourcePath.Split('.');
                imageName = imageNameParts[imageNameParts.Length - 2];

                Type t = typeof(Properties.Resources);
                customerDetailPane1.CustomerImage = t.InvokeMember(imageName, System.Reflection.BindingFlags.Static | System.Reflection.BindingFlags.Public | System.Reflection.BindingFlags.NonPublic | System.Reflection.BindingFlags.GetProperty, null, null, null) as Image;
                customerDetailPane1.CompanyName = thisCustomer.CompanyName;
                // The phone and fax values are prefixed with label text from the resources, and
                // the city is given a trailing comma.
                customerDetailPane1.PhoneNumber = Properties.Resources.phoneLabel + thisCustomer.Phone;
                customerDetailPane1.FaxNumber = Properties.Resources.faxLabel + thisCustomer.Fax;

                customerDetailPane1.CustAddress = thisCustomer.Address;
                customerDetailPane1.CustAddressCity = thisCustomer.City + ",";
                customerDetailPane1.CustCountry = thisCustomer.Country;
                customerDetailPane1.CustPostalCode = thisCustomer.PostalCode;

                // These four strings come straight from the SalesNote attributes read in
                // GetCustomerData.
                notesSystemUC1.LastOrderReceived = thisCustomer.CustomerSalesInfo.SalesNote.LastOrderReceived;
                notesSystemUC1.LastInvoiceGenerated = thisCustomer.CustomerSalesInfo.SalesNote.LastInvoiceGenerated;
                notesSystemUC1.LastShipment = thisCustomer.CustomerSalesInfo.SalesNote.LastShipment;
                notesSystemUC1.LastPaymentReceived = thisCustomer.CustomerSalesInfo.SalesNote.LastPaymentReceived;

                var sb = new StringBuilder();

                //Clear Link Label Text
                notesCustomerTouchesUC1.LnkLblCustTouches.Value = string.Empty;

                //Add the customer touches text
                for (int j = 0; j < thisCustomer.CustomerSalesInfo.SalesHighlights.Count; j++) {
                    //Add time and rep to the UltraFormattedLinkLabel
                    sb.Append(thisCustomer.CustomerSalesInfo.SalesHighlights[j].Time);
                    // For a highlight with Time "9:00" and Rep "R1", the header becomes "9:00
                    // (R1)" followed by a newline.
                    sb.Append(" (");
                    sb.Append(thisCustomer.CustomerSalesInfo.SalesHighlights[j].Rep);
                    sb.Append(")\n");

                    notesCustomerTouchesUC1.CustomerTouchHeader = sb.ToString();

                    // The builder is cleared after each highlight, so each header assignment holds
                    // the time and rep of only one entry.
                    sb.Clear();

                    notesCustomerTouchesUC1.CustomerTouchDesc = thisCustomer.CustomerSalesInfo.SalesHighlights[j].Note +
                                                                      "\n\n";
                }
            }
            else {
                System.Windows.Forms.MessageBox.Show(string.Format(Properties.Resources.customer_not_found_msg, customerId));
            }
        }

        /// <summary>
        /// Returns the first customer whose CustomerID matches, or null when there is none.
        /// </summary>
        private Customer GetCustomerById(string custId) {
            return _customerCollection.FirstOrDefault(t => t.CustomerID == custId);
        }

        /// <summary>
        /// Create a list of the styles found in the local style libraries folder
        /// and create ultralistitems for them
        /// </summary>
        // ReSharper disable once InconsistentNaming
        internal void CreateApplicationStyleList() {
            Type t2 = typeof(Properties.Resources);
            // Every file in the Styles folder becomes an item, whatever its extension.
            var styleDir = LocalStyleLibrariesFolder.GetFiles();
            var styleCount = 0;

            foreach (var item in styleDir) {
                styleCount++;

                //Style icons are expected to have the same style name
                var temp = item.Name.Split('.');

                // The text before the first '.' is used both as the display name and as the name
                // of the icon resource; the item Key holds the full file path.
                var ultraListViewStyleItem = new UltraListViewItem(temp[0], null, null) { Key = item.FullName };

                try {
                    ultraListViewStyleItem.Appearance.Image = (t2.InvokeMember(temp[0], System.Reflection.BindingFlags.Static | System.Reflection.BindingFlags.Public | System.Reflection.BindingFlags.NonPublic | System.Reflection.BindingFlags.GetProperty, null, null, null) as Image);
                }
                catch {
                    // Any failure in the icon lookup falls back to the generic style icon.
                    ultraListViewStyleItem.Appearance.Image = Properties.Resources.StyleIcon;
                }

                ultraListViewStyleItem.Appearance.BackColorAlpha = Alpha.Transparent;

                // Items are added only if the popup has a control named "styleListView"; files are
                // counted either way, so a missing list view does not bring up the empty-list
                // item.
                var ultraListView = _stylePop.Controls["styleListView"] as UltraListView;

                if (ultraListView != null) {
                    ultraListView.Items.Add(ultraListViewStyleItem);
                }
            }

            // A placeholder item is added only when the folder has no files at all.
            if (styleCount != 0) {
                return;
            }

            var ultraListItem = new UltraListViewItem("No Styles Found", null, null) { Key = "Empty List Item" };
            ultraListItem.Appearance.Image = Properties.Resources.EmptyStyleList;

            // ReSharper disable once RedundantAssignment
            var emptyUltraListViewItem = ultraListItem;

            var ultraList = _stylePop.Controls["styleListView"] as UltraListView;

            if (ultraList == null) {
                return;
            }

            ultraList.Items.Add(emptyUltraListViewItem);
        }

        /// <summary>
        /// Moves the map's only marker to the customer and zooms to a box of about 0.01 degrees
        /// around it. It requires that a customer with this id exists.
        /// </summary>
        private void CenterMap(string customerId) {
            //center the map based on customer long/lat.

            var selectedCustomer = GetCustomerById(customerId);
            var latitude = selectedCustomer.Latitude;
            var longitude = selectedCustomer.Longitude;

            var testLocation = new System.Windows.Point(longitude, latitude);
            var locationSeries = new List<System.Windows.Point> { testLocation };

            var testSeries = _xamGeoMap.Series[0];
            testSeries.ItemsSource = locationSeries;

            // This first sets a 6-by-6 degree window, which the assignment below replaces.
            ZoomMapToLocation(testLocation);

            // For example, longitude 10 and latitude 50 give a box from 9.995 to 10.005 and from
            // 49.995 to 50.005.
            var geoRectangle = new System.Windows.Rect(longitude - 0.005, latitude - 0.005, 0.01, 0.01);
            var mainRectangle = _xamGeoMap.GetZoomFromGeographic(geoRectangle);

            _xamGeoMap.WindowRect = mainRectangle;
        }

        private void ZoomMapToLocation(System.Windows.Point geoLocation) {
            // The box is centered on the point, 3 degrees to each side; X is the longitude and Y
            // is the latitude.
            System.Windows.Rect geoRectangle = new System.Windows.Rect(geoLocation.X - 3, geoLocation.Y - 3, 6, 6);
            System.Windows.Rect mainRectangle = _xamGeoMap.GetZoomFromGeographic(geoRectangle);
            _xamGeoMap.WindowRect = mainRectangle;
        }
        #endregion //Methods

        #region Infrastructure

        /// <summary>
        /// The Styles folder beside the startup folder, built again on each read; whether it exists
        /// is not checked here, and any exception in building it gives null.
        /// </summary>
        private DirectoryInfo LocalStyleLibrariesFolder {
            get {
                try {
                    var path = System.Windows.Forms.Application.StartupPath + "\\..\\Styles";
                    return path != string.Empty ? new DirectoryInfo(path) : null;
                }
                catch (Exception) {
                    return null;
                }
            }
        }

        /// <summary>
        /// The Presets folder beside the startup folder, which holds the chart preset loaded by
        /// GetChartData; any exception gives null.
        /// </summary>
        private DirectoryInfo DefaultPresetsFolder {
            get {
                try {
                    var path = System.Windows.Forms.Application.StartupPath + "\\..\\Presets";
                    return path != string.Empty ? new DirectoryInfo(path) : null;
                }
                catch (Exception) {
                    return null;
                }
            }
        }

        #endregion Infrastructure
    }
}
