/*
 * Shows a series of stock quotes in a details-style list, one row per quote keyed by its combined
 * date and time, with price, high, low and volume columns. The constructor stores the list, builds
 * the designer controls and then calls InitializeUI, which sets up the columns, titles the window
 * from the first quote's name and symbol, and adds all rows at once. A null or empty list leaves
 * the designer layout untouched.
 */
using System;
using System.Collections.Generic;
using System.Windows.Forms;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinListView;

namespace Infragistics.Win.Samples
{
    public partial class frmDataHistory : Form
    {
        /// <summary>
        /// Rows are built once in InitializeUI, so later changes to this list don't show up in the
        /// view.
        /// </summary>
        private List<StockQuoteData> data;

        public frmDataHistory(List<StockQuoteData> data)
        {
            this.data = data;
            this.InitializeComponent();
            // Must follow InitializeComponent, which creates the list view it fills.
            this.InitializeUI();
        }

        private void InitializeUI()
        {
            // check to see if data is not empty
            if ( this.data == null || this.data.Count == 0 )
                return;

            // update the caption bar with the company name and symbol
            this.Text = string.Format( Infragistics.Win.Samples.Properties.Resources.DataHistory,
                this.data[0].Name, this.data[0].Symbol);

            // clear out existing columns (if any)
            this.ultraListView1.SubItemColumns.Clear();

            // set the view style
            this.ultraListView1.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details;

            // get current culture info
            System.Globalization.CultureInfo ci = System.Globalization.CultureInfo.GetCultureInfo("en-US");

            // add 'Quote Time' column
            this.ultraListView1.MainColumn.Text = Infragistics.Win.Samples.Properties.Resources.QuoteTime;
            this.ultraListView1.MainColumn.DataType = typeof(System.DateTime);
            // The sortable pattern shows times as year-month-day then hour:minute:second.
            this.ultraListView1.MainColumn.Format = ci.DateTimeFormat.SortableDateTimePattern;
            // Sorts descending, so the newest quote comes first.
            this.ultraListView1.MainColumn.Sorting = Sorting.Descending;

            // add 'close' column
            UltraListViewSubItemColumn c = this.ultraListView1.SubItemColumns.Add(Infragistics.Win.Samples.Properties.Resources.Price);
            c.DataType = typeof(decimal);
            // "$#.00" shows 12.5 as "$12.50" and 0.75 as "$.75".
            c.Format = "$#.00";

            // add 'high' column
            UltraListViewSubItemColumn high = this.ultraListView1.SubItemColumns.Add(Infragistics.Win.Samples.Properties.Resources.High);
            high.DataType = typeof(decimal);
            high.Format = "$#.00";

            // add 'low' column
            UltraListViewSubItemColumn low = this.ultraListView1.SubItemColumns.Add(Infragistics.Win.Samples.Properties.Resources.Low);
            low.DataType = typeof(decimal);
            low.Format = "$#.00";

            // add 'volume' column
            UltraListViewSubItemColumn volume = this.ultraListView1.SubItemColumns.Add(Infragistics.Win.Samples.Properties.Resources.Volume);
            volume.DataType = typeof(int);
            volume.Format = "#,###,###";

            // create ultraListViewItem instance for each stockdata
            UltraListViewItem[] items = new UltraListViewItem[this.data.Count];
            for (int i = 0; i < this.data.Count; i++)
            {
                StockQuoteData stockQuoteData = this.data[i];
                // Value order must match the column order added above: price, high, low, volume.
                object[] subItemValues = new object[]{stockQuoteData.CurrentPrice, stockQuoteData.High, stockQuoteData.Low, stockQuoteData.Volume};
                // A DateTime as the main value lets the column sort in time order rather than as
                // text.
                items[i] = new UltraListViewItem(stockQuoteData.DateTime, subItemValues);
            }

            // add items to the ultra list view
            this.ultraListView1.Items.AddRange(items);
        }

      
        #region Code to release resources and eliminate unused capacity may be added here...
        // Clean up any resources being used.
        protected override void Dispose( bool disposing )
        {
            // Managed components are released only on explicit disposal, not during finalization.
            if( disposing )
            {
                if (components != null)
                {
                    components.Dispose();
                }
            }
            base.Dispose( disposing );
        }
        #endregion 
    }
}
