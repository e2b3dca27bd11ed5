/*
 * Builds the customer list from three XML files in a Data folder beside the running assembly, then
 * attaches each customer's bank transactions and net worth history by matching CustomerID.
 * CreateCustomers runs the steps in a fixed order: load customers, load and attach transactions,
 * then load and attach net worth histories. While loading, transaction and net worth dates are
 * moved so the data always looks current relative to today. The association steps empty matched
 * items out of the lists they are given.
 */
namespace MyFinances.DataAccess
{
    using System.IO;
    using System.Xml;
    using System.Xml.XPath;
    using System.Collections.Generic;
    using System;
    using System.Reflection;

    using MyFinances.Contracts;
    using MyFinances.DataModel;

    public sealed class CustomerFactory
    {
        /// <summary>
        /// Missing or non-numeric ID, amount, balance or date attributes make the Convert calls
        /// throw, so one bad element aborts the whole load.
        /// </summary>
        public IList<ICustomer> CreateCustomers()
        {
            IList<ICustomer> customers = this.FetchCustomers();

            IList<IBankTransaction> transactions = this.FetchBankTransactions();
            this.AssociateCustomersWithTransactions(customers, transactions);

            IList<INetWorthHistory> netWorthHistories = FetchNetWorthHistories();
            this.AssociateCustomesWithNetWorthHistories(customers, netWorthHistories);

            return customers;
        }

        private IList<ICustomer> FetchCustomers()
        {
            IList<ICustomer> customers = new List<ICustomer>();
            XPathNavigator navigator = GetXPathDocument("Customers.xml").CreateNavigator();
            foreach (XPathNavigator customerNavigator in navigator.SelectDescendants("Customer", string.Empty, false))
            {
                customers.Add(new DataModel.Customer(Convert.ToInt32(customerNavigator.GetAttribute("CustomerID", string.Empty)), customerNavigator.GetAttribute("FirstName", string.Empty), customerNavigator.GetAttribute("LastName", string.Empty), customerNavigator.GetAttribute("MiddleName", string.Empty)));
            }
            return customers;
        }

        private IList<IBankTransaction> FetchBankTransactions()
        {
            List<IBankTransaction> transactions = new List<IBankTransaction>();
            XPathNavigator navigator = GetXPathDocument("Transactions.xml").CreateNavigator();
            foreach (XPathNavigator transactionNavigator in navigator.SelectDescendants("BankTransaction", string.Empty, false))
            {
                transactions.Add(new BankTransaction(Convert.ToDecimal(transactionNavigator.GetAttribute("Amount", string.Empty)), Convert.ToDecimal(transactionNavigator.GetAttribute("Balance", string.Empty)), transactionNavigator.GetAttribute("Category", string.Empty), Convert.ToInt32(transactionNavigator.GetAttribute("CustomerID", string.Empty)), Convert.ToDateTime(transactionNavigator.GetAttribute("Date", string.Empty)), transactionNavigator.GetAttribute("Description", string.Empty), transactionNavigator.GetAttribute("StatementPeriod", string.Empty)));
            }
            // Sorting ascending puts the latest transaction last, which the date correction below
            // relies on.
            transactions.Sort(delegate(IBankTransaction t1, IBankTransaction t2) { return t1.Date.CompareTo(t2.Date); });
            if (transactions.Count == 0)
            {
                return transactions;
            }
            // Shifts every transaction by the same span so the latest lands on today and the gaps
            // between transactions are kept. Example: if the latest is dated ten days ago, all
            // dates move forward ten days. Only the date part is used here, so each time of day is
            // preserved.
            TimeSpan mostRecentDateCorrection = DateTime.Today - transactions[transactions.Count - 1].Date.Date;
            foreach (IBankTransaction transaction in transactions)
            {
                transaction.Date += mostRecentDateCorrection;
            }
            return transactions;
        }

        private void AssociateCustomersWithTransactions(IList<ICustomer> customers, IList<IBankTransaction> transactions)
        {
            // The cast requires every item to be a DataModel.Customer, which FetchCustomers
            // guarantees.
            foreach (DataModel.Customer customer in customers)
            {
                // Walking backwards lets RemoveAt drop a matched item without shifting the indices
                // still to visit. Matches are added newest first, and removed items are not
                // scanned again for later customers.
                for (int t = transactions.Count - 1; -1 < t && 0 < transactions.Count; t--)
                {
                    if (transactions[t].CustomerID == customer.ID)
                    {
                        customer.Transactions.Add(transactions[t]);
                        transactions.RemoveAt(t);
                    }
                }
            }
        }

        private IList<INetWorthHistory> FetchNetWorthHistories()
        {
            IList<INetWorthHistory> netWorthHistories = new List<INetWorthHistory>();
            XPathNavigator navigator = GetXPathDocument("NetWorthHistories.xml").CreateNavigator();

            foreach (XPathNavigator netWorthHistoryNavigator in navigator.SelectDescendants("NetWorthHistory", string.Empty, false))
            {
                NetWorthHistory netWorthHistory = new NetWorthHistory(Convert.ToInt32(netWorthHistoryNavigator.GetAttribute("CustomerID", string.Empty)));

                foreach (XPathNavigator netWorthNavigator in netWorthHistoryNavigator.SelectChildren("NetWorth", string.Empty))
                {
                    netWorthHistory.Add(new NetWorth(Convert.ToDateTime(netWorthNavigator.GetAttribute("Date", string.Empty)), Convert.ToDouble(netWorthNavigator.GetAttribute("Value", string.Empty))));
                }

                // After sorting, the stored dates only decide the order; they are replaced below.
                netWorthHistory.Sort(delegate(INetWorth nw1, INetWorth nw2) { return nw1.Date.CompareTo(nw2.Date); });

                // Reassigns dates to consecutive months ending at today when there are exactly
                // twelve entries. Example: three entries get today minus 11, 10 and 9 months; more
                // than twelve run into future months.
                int netWorthMonth = -11;
                foreach (NetWorth netWorth in netWorthHistory)
                {
                    netWorth.Date = DateTime.Today.AddMonths(netWorthMonth++);
                }

                netWorthHistories.Add(netWorthHistory);
            }
            return netWorthHistories;
        }

        private void AssociateCustomesWithNetWorthHistories(IList<ICustomer> customers, IList<INetWorthHistory> netWorthHistories)
        {
            foreach (DataModel.Customer customer in customers)
            {
                // When several histories share a CustomerID, each match overwrites the last, so
                // the one earliest in the file is kept. Histories with no matching customer stay
                // in the list.
                for (int n = netWorthHistories.Count - 1; -1 < n && 0 < netWorthHistories.Count; n--)
                {
                    if (netWorthHistories[n].CustomerID == customer.ID)
                    {
                        customer.NetWorthHistory = netWorthHistories[n];
                        netWorthHistories.RemoveAt(n);
                    }
                }
            }
        }

        /// <summary>
        /// The XPathDocument holds the whole file in memory, so the reader can be disposed before
        /// the document is used.
        /// </summary>
        private static XPathDocument GetXPathDocument(string fileName)
        {
            string path = Path.Combine(Path.GetDirectoryName(Assembly.GetExecutingAssembly().Location), "Data");
            XmlReaderSettings settings = new XmlReaderSettings();
            settings.DtdProcessing = DtdProcessing.Parse;
            settings.XmlResolver = null;
            using (XmlReader reader = XmlReader.Create(Path.Combine(path, fileName), settings))
            {
                return new XPathDocument(reader);
            }
        }
    }
}
