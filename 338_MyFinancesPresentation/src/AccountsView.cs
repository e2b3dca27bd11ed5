using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Windows.Forms;

using System.Globalization;
using Infragistics.UltraChart.Resources;
using Infragistics.UltraChart.Resources.Appearance;
using Infragistics.UltraChart.Shared.Styles;
using Infragistics.Win.UltraWinGrid;
using DefaultableBoolean = Infragistics.Win.DefaultableBoolean;
using HAlign = Infragistics.Win.HAlign;

using MyFinances.DataModel;
using MyFinances.Presentation.Properties;
using MyFinances.Contracts;

namespace MyFinances.Presentation
{
    /// <summary>
    /// A control that displays all of the transactions of a customer - 
    /// personal finance tracking.
    /// </summary>
    public partial class AccountsView : UserControl, IAccountsView, IVisualSurface
    {
        private ICustomer _customer;

        /// <summary>
        /// Initializes a new instance of the AccountsView class.
        /// </summary>
        public AccountsView()
        {
            InitializeComponent();
        }

        /// <summary>
        /// Handles the AddingNew event of the Transactions object - occurs when
        /// a new BankTransaction is about to be added to the collection.
        /// </summary>
        private void Transactions_AddingNew(object sender, AddingNewEventArgs e)
        {
            // Provide our own new BankTransaction object to use in the grid
            var transaction = new BankTransaction(0M, 0M, "", Customer.ID, DateTime.Now, "", "");
            transaction.Initialize(Customer.Transactions, true);

            // Store the new object in the event arguments
            e.NewObject = transaction;
        }

        #region UI Events

        /// <summary>
        /// Handles the InitializeLayout event of the transactionsGrid control.
        /// </summary>
        private void transactionsGrid_InitializeLayout(object sender, InitializeLayoutEventArgs e)
        {
            // Columns are matched by header caption, which at this point is the bound property
            // name. Any property not listed is hidden by the default case.
            foreach (UltraGridColumn column in e.Layout.Bands[0].Columns)
            {
                switch (column.Header.Caption)
                {
                    case "Description":
                        {
                            column.Header.VisiblePosition = 0;
                            column.Header.Caption = AccountsView_Strings.TransactionsGrid_ColumnHeader_Items;
                            // EmptyString makes a blanked Description cell store "" rather than
                            // null.
                            column.Nullable = Infragistics.Win.UltraWinGrid.Nullable.EmptyString;
                            column.SortIndicator = SortIndicator.None;
                            column.PerformAutoResize();
                            break;
                        }
                    case "Date":
                        {
                            column.Header.VisiblePosition = 1;
                            // Sorting descending by Date puts the newest transactions at the top,
                            // just under the add-row.
                            column.SortIndicator = SortIndicator.Descending;
                            break;
                        }
                    case "Amount":
                        {
                            column.Header.VisiblePosition = 2;
                            // "c" formats the value as currency using the current culture.
                            column.Format = "c";
                            column.CellAppearance.TextHAlign = HAlign.Right;
                            break;
                        }
                    case "Category":
                        {
                            column.Header.VisiblePosition = 3;
                            column.Nullable = Infragistics.Win.UltraWinGrid.Nullable.EmptyString;
                            break;
                        }
                    case "Balance":
                        {
                            column.Header.VisiblePosition = 4;
                            column.Format = "c";
                            column.CellAppearance.TextHAlign = HAlign.Right;
                            break;
                        }
                    default:
                        {
                            column.Hidden = true;
                            break;
                        }
                }
            }

            // The template sits on backgroundPanel, so it is hidden here and shown only when the
            // grid anchors it to the row being edited.
            e.Layout.Bands[0].RowEditTemplate = this.ultraGridRowEditTemplate;
            this.ultraGridRowEditTemplate.Visible = false;
            this.ultraGridRowEditTemplate.DisplayMode = RowEditTemplateDisplayMode.AnchoredToRow;

            // These overrides replace the designer values, which disable delete and use a plain
            // add-row, with delete enabled and a fixed add-row above the data.
            this.transactionsGrid.DisplayLayout.Override.AllowDelete = DefaultableBoolean.True;
            this.transactionsGrid.DisplayLayout.Override.AllowAddNew = AllowAddNew.TemplateOnTop;
            this.transactionsGrid.DisplayLayout.Override.TemplateAddRowPrompt = AccountsView_Strings.TransactionsGrid_NewRowPrompt;
            this.transactionsGrid.DisplayLayout.Override.TemplateAddRowPromptAppearance.FontData.Italic = DefaultableBoolean.True;
        }

        /// <summary>
        /// Handles the BeforeRowEditTemplateDisplayed event of the transactionsGrid control.
        /// </summary>
        private void transactionsGrid_BeforeRowEditTemplateDisplayed(object sender, BeforeRowEditTemplateDisplayedEventArgs e)
        {
            // Make the row edit template the width of the grid, minus the scrollbar size if shown
            var scrollBarSize = (UltraGridHasVerticalScrollbar(this.transactionsGrid)) ? SystemInformation.VerticalScrollBarWidth : 0;
            // For example, a 500-pixel grid showing a 17-pixel scrollbar gets a 483-pixel
            // template.
            this.ultraGridRowEditTemplate.Width = this.transactionsGrid.Width - scrollBarSize;
        }

        /// <summary>
        /// Handles the BeforeRowEditTemplateClosed event of the transactionsGrid control.
        /// </summary>
        private void transactionsGrid_BeforeRowEditTemplateClosed(object sender, BeforeRowEditTemplateClosedEventArgs e)
        {
            var template = e.Template;

            // An unmodified add-row that is force-closed was never filled in, but the AddingNew
            // handler has already put its object into Customer.Transactions. Removing it here
            // keeps an empty transaction out of the balances and charts.
            if (e.ForceClosing
                && template.Row != null
                && template.Row.IsUnmodifiedTemplateAddRow)
            {
                // Remove a new (blank) transaction from the collection, canceling our "add the transaction" code
                var transaction = template.Row.ListObject as IBankTransaction;
                Customer.Transactions.Remove(transaction);
            }
        }

        /// <summary>
        /// Handles the AfterRowEditTemplateClosed event of the transactionsGrid control.
        /// </summary>
        private void transactionsGrid_AfterRowEditTemplateClosed(object sender, AfterRowEditTemplateClosedEventArgs e)
        {
            // Order matters here. Balances are recalculated before ResetBindings so the grid's
            // Balance column shows the new values, and BindToCustomer then rebuilds every chart
            // and the text from the updated data. This runs after every close, whether the edit
            // was committed or discarded.
            this.Customer.CalculateBalances();
            this.Customer.Transactions.ResetBindings();
            this.BindToCustomer();
        }

        /// <summary>
        /// Handles the Click event of the ultraButton1 control.
        /// </summary>
        private void ultraButton1_Click(object sender, EventArgs e)
        {
            // Passing true commits the template's edits. The designer also makes this button the
            // template's accept button.
            this.ultraGridRowEditTemplate.Close(true);
        }

        /// <summary>
        /// Handles the Click event of the ultraButton2 control.
        /// </summary>
        private void ultraButton2_Click(object sender, EventArgs e)
        {
            // Passing false discards the edits. This button is the template's cancel button.
            this.ultraGridRowEditTemplate.Close(false);
        }

        #endregion

        #region IAccountsView Members

        /// <summary>
        /// Gets or sets the Customer using this view.
        /// </summary>
        /// <value>The Customer using this view.</value>
        public ICustomer Customer
        {
            get
            {
                return this._customer;
            }
            set
            {
                // Assigning the same customer again returns early, so Transactions_AddingNew is
                // never subscribed twice to the same collection.
                if (value == this._customer)
                    return;

                // Unhooks from the previous customer so its collection no longer creates rows
                // through this view.
                if (this._customer != null)
                    this._customer.Transactions.AddingNew -= Transactions_AddingNew;

                this._customer = value;

                if (this._customer != null)
                {
                    this._customer.Transactions.AddingNew += Transactions_AddingNew;
                    this.BindToCustomer();
                }
            }
        }

        #endregion

        #region IVisualSurface Members

        /// <summary>
        /// Gets the visual surface for this control object (ie. the control itself).
        /// </summary>
        /// <value>The visual surface for this control object (ie. the control itself).</value>
        public Control VisualSurface
        {
            get
            {
                return this;
            }
        }

        #endregion

        #region Controller Methods

        /// <summary>
        /// Binds the View Properties to the Customer object.
        /// </summary>
        private void BindToCustomer()
        {
            // Bind the transactions grid to the Customer's transactions
            this.transactionsGrid.DataSource = this.Customer.Transactions;

            // Configure the various charts
            this.ConfigureAccountAnalysisChart();
            this.ConfigureNetWorthChart();
            this.ConfigureNetWorthChangeText();
        }

        /// <summary>
        /// Configures the account analysis chart, which is a tree map chart showing gains/losses by category.
        /// </summary>
        private void ConfigureAccountAnalysisChart()
        {
            // BindToCustomer runs after every edit, so old series are cleared first or the tree
            // map would gain duplicate points.
            this.accountAnalysisChart.Series.Clear();
            this.accountAnalysisChart.TreeMapChart.BorderWidth = 0;
            this.accountAnalysisChart.ColorModel.ModelStyle = ColorModels.PaletteLinear3Start;

            // Create a tree map chart series
            var treeMapSeries = new TreeMapSeries();
            accountAnalysisChart.Series.Add(treeMapSeries);

            var paintElement = new PaintElement();
            paintElement.ElementType = PaintElementType.Gradient;
            paintElement.Fill = System.Drawing.Color.White;
            paintElement.Stroke = System.Drawing.Color.White;
            treeMapSeries.PEs.Add(paintElement);

            // For gains/losses, show some big chunk areas that then break down into categories of gains/losses
            var gainsDataPoint = new TreeMapDataPoint(AccountsView_Strings.AccountAnalysisChart_DataPoint_Gains, false);
            gainsDataPoint.PE.ElementType = PaintElementType.Gradient;
            gainsDataPoint.PE.Fill = System.Drawing.Color.FromArgb(255, 160, 160, 160);
            gainsDataPoint.PE.Stroke = System.Drawing.Color.FromArgb(255, 89, 89, 89);
            treeMapSeries.Points.Add(gainsDataPoint);

            var lossesDataPoint = new TreeMapDataPoint(AccountsView_Strings.AccountAnalysisChart_DataPoint_Losses, false);
            lossesDataPoint.PE.ElementType = PaintElementType.Gradient;
            lossesDataPoint.PE.Fill = System.Drawing.Color.FromArgb(255, 199, 199, 199);
            lossesDataPoint.PE.Stroke = System.Drawing.Color.FromArgb(255, 139, 139, 139);
            treeMapSeries.Points.Add(lossesDataPoint);
            
            // Put each category in a dictionary
            var categoryDataPoints = new Dictionary<string, TreeMapDataPoint>();
            foreach (var transaction in Customer.Transactions)
            {
                // Transactions with a null or empty category are left out of the chart entirely.
                if (string.IsNullOrEmpty(transaction.Category))
                    continue;

                // The dictionary holds one data point per distinct category name. Names are
                // compared case-sensitively.
                if (!categoryDataPoints.ContainsKey(transaction.Category))
                {
                    // Brand new category - add it to the dictionary
                    var categoryDataPoint = new TreeMapDataPoint(1, 0, transaction.Category, false);
                    categoryDataPoints[transaction.Category] = categoryDataPoint;
                }
            }

            // Add the category data points to either the gains or losses series data point, depending on their amounts
            foreach (var category in categoryDataPoints.Keys)
            {
                var categoryDataPoint = categoryDataPoints[category];

                // Calculate the sum of transactions in this category
                var categoryAmount = 0d;
                foreach (var transaction in Customer.Transactions)
                {
                    if (transaction.Category == category)
                    {
                        // Decimal amounts are converted to double for the chart's SizeValue.
                        categoryAmount += (double)transaction.Amount;
                    }
                }

                // A category summing to exactly zero falls into gains with size 0. For example,
                // Food at -40 and -25 sums to -65 and appears under losses with size 65.
                if (categoryAmount < 0)
                {
                    // Store a positive version of the amount in the category data point
                    categoryDataPoint.SizeValue = categoryAmount * -1;

                    // Add the category data point to the losses data point
                    lossesDataPoint.Points.Add(categoryDataPoint);

                    // Color the category data points appropriately
                    categoryDataPoint.PE.ElementType = PaintElementType.CylinderBrightnessGradient;
                    categoryDataPoint.PE.Fill = System.Drawing.Color.FromArgb(255, 88, 122, 170);
                    categoryDataPoint.PE.FillGradientStyle = GradientStyle.HorizontalCenter;
                    categoryDataPoint.PE.FillStopColor = System.Drawing.Color.FromArgb(255, 47, 13, 104);
                    categoryDataPoint.PE.Stroke = System.Drawing.Color.FromArgb(255, 51, 25, 111);
                }
                else
                {
                    // Store the amount in the category data point
                    categoryDataPoint.SizeValue = categoryAmount;

                    // Add the category data point to the gains data point
                    gainsDataPoint.Points.Add(categoryDataPoint);
                    
                    // Color the category data points appropriately
                    categoryDataPoint.PE.ElementType = PaintElementType.CylinderBrightnessGradient;
                    categoryDataPoint.PE.Fill = System.Drawing.Color.FromArgb(255, 97, 192, 225);
                    categoryDataPoint.PE.FillGradientStyle = GradientStyle.HorizontalCenter;
                    categoryDataPoint.PE.FillStopColor = System.Drawing.Color.FromArgb(255, 47, 94, 111);
                    categoryDataPoint.PE.Stroke = System.Drawing.Color.FromArgb(255, 89, 89, 89);
                }
            }

            // Chart look and feel
            this.accountAnalysisChart.ChartType = ChartType.TreeMap;
            this.accountAnalysisChart.Legend.Visible = false;
            this.accountAnalysisChart.Effects.Enabled = false;
            this.accountAnalysisChart.Tooltips.HighlightFillColor = System.Drawing.Color.FromArgb(100, 100, 100, 100);
        }

        /// <summary>
        /// Configures the net worth chart, which is a line chart of net worth history by month.
        /// </summary>
        private void ConfigureNetWorthChart()
        {
            // Cleared for the same reason as the tree map: the chart is rebuilt on every bind.
            this.netWorthChart.Series.Clear();
            
            var points = new Infragistics.UltraChart.Data.Series.NumericDataPointCollection(this.netWorthChart);
            var dateInfo = DateTimeFormatInfo.CurrentInfo;
            
            // Create a list of NumericDataPoints (like name-value pairs) from the NetWorths
            foreach (INetWorth netWorth in Customer.NetWorthHistory)
            {
                // Only the month name is used, so entries from the same month in different years
                // share a label such as "Jan". Points follow the order of NetWorthHistory, not the
                // order of the dates.
                var abbreviatedMonthName = dateInfo.GetAbbreviatedMonthName(netWorth.Date.Month);
                points.Add(new NumericDataPoint(netWorth.Value, abbreviatedMonthName, false));
            }

            // Add the data points to a series and configure it
            var series = new NumericSeries(this.netWorthChart);
            series.Points.AddRange(points.ToArray()); // add list of data points to series
            this.netWorthChart.Series.Add(series); // add series to chart

            // Chart look and feel
            this.netWorthChart.ChartType = ChartType.LineChart;
        }

        /// <summary>
        /// Configures the net worth change, which is a text that shows total net worth and how much it has changed since the previous entry.
        /// </summary>
        private void ConfigureNetWorthChangeText()
        {
            // With no history, nothing is written, so the label keeps whatever text it showed
            // before.
            if (0 == Customer.NetWorthHistory.Count)
                return;
            
            // The last entry of NetWorthHistory is treated as the current net worth, so the
            // history is expected to run oldest to newest. With 5 entries this reads index 4.
            var netWorth3MonthsAgoIndex = Customer.NetWorthHistory.Count - 1;
            var netWorth3MonthsAgo = Customer.NetWorthHistory[netWorth3MonthsAgoIndex];

            // Set the text about the total net worth
            var totalColor = (netWorth3MonthsAgo.Value < 0) ? "red" : "black";
            // The colour name and the culture-formatted currency value fill the resource format
            // string. A negative total is shown in red.
            var totalText = string.Format(AccountsView_Strings.NetWorthChangeText_TotalNetWorth_Formatted, totalColor, netWorth3MonthsAgo.Value.ToString("c"));

            // Show how much has changed since the previous entry
            var changeText = string.Empty;
            if (1 < Customer.NetWorthHistory.Count)
            {
                // The entry just before the last one is the comparison point. For example, values
                // 1,000 then 1,200 give a change of 200 shown in black, and 1,200 then 1,000 give
                // -200 shown in red.
                var netWorth4MonthsAgoIndex = netWorth3MonthsAgoIndex - 1;
                var netWorth4MonthsAgo = Customer.NetWorthHistory[netWorth4MonthsAgoIndex];
                var dateRange = string.Format("{0} - {1}", netWorth4MonthsAgo.Date.ToShortDateString(), netWorth3MonthsAgo.Date.ToShortDateString());
                var amountChanged = netWorth3MonthsAgo.Value - netWorth4MonthsAgo.Value;
                var amountChangedColor = (amountChanged < 0) ? "red" : "black";
                changeText = string.Format(AccountsView_Strings.NetWorthChangeText_NetWorthChange_Formatted, dateRange, amountChangedColor, amountChanged.ToString("c"));
            }

            // Generate the two lines of text
            var fullText = string.Format("{0}<br/><br/>{1}", totalText, changeText);

            // With a single entry, changeText stays empty and only the total line carries content.
            this.netWorthChangeFormattedLabel.Value = fullText;
        }

        /// <summary>
        /// Returns whether or not an UltraGrid has a VerticalScrollbar or not.
        /// </summary>
        /// <param name="grid">The grid.</param>
        /// <returns>Whether or not an UltraGrid has a VerticalScrollbar.</returns>
        static bool UltraGridHasVerticalScrollbar(UltraGrid grid)
        {
            // UIElement is null before the grid has been laid out, and that case counts as no
            // scrollbar.
            UltraGridUIElement uiElement = grid.DisplayLayout.UIElement;
            return (uiElement != null && uiElement.GetDescendant(typeof(RowScrollbarUIElement)) != null);
        }

        #endregion
    }
}
