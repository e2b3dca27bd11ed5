/*
 * Holds one stock quote read from an XML fragment and builds HTML-like alert text from quote
 * values. The constructor feeds the fragment through an XmlTextReader, remembering the last
 * element name and storing each non-empty text node in the field matching that name, ignoring
 * case. Prices and volume that fail to parse keep their earlier values, while a bad date becomes
 * today. The getters fill gaps: High and Low fall back to the current price, and DateTime joins
 * the stored date with the parsed time string. TestData gives a fixed sample quote, built on first
 * use and then shared.
 */
using System;
using System.Xml;
using System.Globalization;

namespace Infragistics.Win.Samples
{
    public class StockQuoteData
    {
        private string symbol = string.Empty;
        private string name = string.Empty;
        private decimal current = (decimal)0;
        private decimal open = (decimal)0;
        private decimal high = (decimal)0;
        private decimal low = (decimal)0;
        private int volume = 0;
        private DateTime date = DateTime.MinValue;
        private string time = string.Empty;
        private static StockQuoteData testData;

        /// <summary>
        /// A null or empty string leaves the defaults: empty strings, zero prices and volume,
        /// DateTime.MinValue.
        /// </summary>
        public StockQuoteData(string xmlData)
        {
            if (xmlData != null && xmlData.Length > 0)
                this.ParseData(xmlData);
        }


        private StockQuoteData()
        {

        }

        private void ParseData(string xmlData)
        {
            string xmlElement = string.Empty;
            // Parsing with the Element fragment type accepts several top-level elements with no
            // single root.
            XmlTextReader xmlTextReader = new XmlTextReader(xmlData, XmlNodeType.Element, null);
            // With no resolver, external resources such as DTDs are not fetched.
            xmlTextReader.XmlResolver = null;
            while (xmlTextReader.Read())
            {
                string xmlValue = string.Empty;
                XmlNodeType xmlNodeType = xmlTextReader.NodeType;
                switch (xmlNodeType)
                {
                    case XmlNodeType.Element:
                        // The name stays set across later nodes, so each text node goes to the
                        // most recent start tag, e.g. "<Symbol>ABC</Symbol>" sets symbol to "ABC".
                        xmlElement = xmlTextReader.Name;
                        break;

                    case XmlNodeType.Text:
                        if (xmlTextReader.HasValue)
                            xmlValue = xmlTextReader.Value;
                        break;

                    default:
                        break;
                }

                // Lower-casing makes "Symbol", "SYMBOL" and "symbol" all match.
                string stockDataElement = xmlElement.ToLower();
                // Only text nodes set xmlValue, so element and end-element nodes skip this switch.
                if (xmlValue != null && xmlValue.Length > 0)
                {
                    switch (stockDataElement)
                    {
                        case "symbol":
                            // extract symbol from xml
                            this.symbol = xmlValue;
                            break;

                        case "name":
                            // extract name from xml
                            this.name = xmlValue;
                            break;

                        case "last":
                            // extract the current price from xml
                            try
                            {
                                // decimal.Parse uses the invariant culture; on failure the field
                                // keeps its earlier value, which is zero by default.
                                this.current = decimal.Parse(xmlValue, CultureInfo.InvariantCulture);
                            }
                            catch
                            {
                                // ignore failed last
                            }
                            break;

                        case "open":
                            // extract the open price from xml
                            try
                            {
                                this.open = decimal.Parse(xmlValue, CultureInfo.InvariantCulture);
                            }
                            catch
                            {
                                // ignore failed price
                            }
                            break;

                        case "high":
                            // extract high from xml
                            try
                            {
                                this.high = decimal.Parse(xmlValue, CultureInfo.InvariantCulture);
                            }
                            catch
                            {
                                // ignore failed high
                            }
                            break;

                        case "low":
                            // extract low from xml
                            try
                            {
                                this.low = decimal.Parse(xmlValue, CultureInfo.InvariantCulture);
                            }
                            catch
                            {
                                // ignore failed low
                            }
                            break;

                        case "volume":
                            // extract volume from xml
                            try
                            {
                                // int.Parse uses the current culture with no thousands separators,
                                // so "1,200" fails and volume stays as it was.
                                this.volume = int.Parse(xmlValue);
                            }
                            catch
                            {
                                // ignore failed volume
                            }
                            break;

                        case "date":
                            // extract date from xml
                            try
                            {
                                // A date that fails to parse becomes today's date rather than
                                // staying at DateTime.MinValue.
                                this.date = DateTime.Parse(xmlValue);
                            }
                            catch
                            {
                                this.date = DateTime.Today;
                            }
                            break;

                        case "time":
                            // extract time from xml
                            this.time = (xmlValue != null && xmlValue.Length > 0) ? xmlValue : DateTime.Now.ToShortTimeString();
                            break;
                        default:
                            break;
                    }
                }

            }
        }

        public string Symbol { get { return this.symbol; } }
        public string Name { get { return this.name; } }
        public decimal CurrentPrice { get { return this.current; } }
        public decimal Open { get { return this.open; } }
        /// <summary>
        /// A zero or unset high falls back to the current price, e.g. high 0 and last 12.5 gives
        /// 12.5; Low does the same.
        /// </summary>
        public decimal High { get { return (this.high > (decimal)0) ? this.high : this.current; } }
        public decimal Low { get { return (this.low > (decimal)0) ? this.low : this.current; } }
        public int Volume { get { return this.volume; } }
        public DateTime DateTime
        {
            get
            {
                // If the time string fails to parse, TimeOfDay is zero and the result is the
                // stored date at midnight; "3:45 PM" adds 15:45 to it.
                DateTime time = DateTime.Today;
                try
                {
                    time = DateTime.Parse(this.time);
                }
                catch
                {
                    // ignore failed parse and use default time
                }
                return this.date.Add(time.TimeOfDay);
            }
        }

        public override string ToString()
        {
            // The price uses the current culture's default decimal format.
            return string.Format("{0}: {1}", symbol, this.current);
        }

        /// <summary>
        /// The interval is inserted into {0} as the number of minutes before the next attempt.
        /// </summary>
        public static string GetWebServiceUnavailableMessage(int pollingInterval)
        {
            return string.Format(@"<span style=""color:Red_x003B__x0020_font-weight:bold_x003B_"">The web service is currently offline.</span><br/><br/>StockWatcher will attempt to acquire data again in {0} minute(s).<br/>", pollingInterval);
        }

        /// <summary>
        /// Placeholders are {0} company, {1} symbol, {2} last, {3} high, {4} low, {5} volume text,
        /// {6} date and time; resource labels are concatenated into the format string itself, so a
        /// brace in a label would be read as a placeholder.
        /// </summary>
        public static string GetDektopAlertText(string companyName, string symbol, decimal current, 
                                                decimal high, decimal low, int volume, DateTime time)
        {
            string dateTime = string.Format("{0} {1}", time.ToShortDateString(), time.ToShortTimeString());
            // "#,###,###" turns 1234567 into "1,234,567", and a volume of 0 into an empty string.
            string volumeText = volume.ToString("#,###,###");

            return string.Format(@"<span style=""font-weight:bold_x003B_"">{0}<span style=""font-weight:normal_x003B_""> ({1})</span><br/><span style=""font-weight:normal_x003B_"">{6}</span><br/><br/><span style=""font-weight:normal_x003B_"">" + Infragistics.Win.Samples.Properties.Resources.Last + @": ${2}</span><br/><span style=""font-weight:normal_x003B_"">" + Infragistics.Win.Samples.Properties.Resources.High + ": ${3}<br/>" + Infragistics.Win.Samples.Properties.Resources.Low + ": ${4}<br/>" + Infragistics.Win.Samples.Properties.Resources.Volume + ": {5}<br/></span></span><br/>",
                                 companyName, symbol, current, high, low, volumeText, dateTime); 
        }

        public static string GetDektopAlertFooterText(string webServiceProvider)
        {
            // {0} appears twice, so the link text is the provider address itself.
            return string.Format(@"<span style=""color:Black_x003B_"">" + Infragistics.Win.Samples.Properties.Resources.Courtesy + "</span><br/><span style=\"color:Blue_x003B__x0020_font-weight:normal_x003B_\"><a href=\"{0}\">{0}</a></span> ",
                                 webServiceProvider); 
        }

        public static StockQuoteData TestData
        {
            get
            {
                // Built once through the private constructor, so the time string is fixed at the
                // first access.
                if ( testData == null )
                {
                    testData = new StockQuoteData();
                    testData.name = "Test Data";
                    testData.symbol = "TSTD";
                    testData.current = (decimal)100;
                    testData.high = (decimal)500;
                    testData.low = (decimal)50;
                    testData.open = (decimal)75;
                    testData.volume = 2000;
                    testData.date = DateTime.Today;
                    testData.time = DateTime.Now.ToShortTimeString();
                }
                return testData;
            }
        }
    }
}
