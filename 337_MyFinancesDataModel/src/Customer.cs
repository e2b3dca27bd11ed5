/*
 * Holds a customer's name parts and a bindable list of transactions, and keeps running balances
 * and monthly net-worth values in step with that list. After a NetWorthHistory is assigned, every
 * change to the list recalculates the balances. Assigning the history also marks each transaction
 * already in the list as committed, with that list as its owner.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using MyFinances.Contracts;

namespace MyFinances.DataModel
{
    public class Customer : ICustomer
    {
        readonly int _id;
        readonly string _firstName;
        readonly string _fullName;
        readonly string _lastName;
        readonly string _middleName;
        INetWorthHistory _netWorthHistory;

        readonly BindingList<IBankTransaction> _transactions;

        public Customer(int id, string firstName, string lastName, string middleName)
        {
            _id = id;
            _firstName = firstName;
            _lastName = lastName;
            _middleName = middleName;
            // For last "Doe", first "Jan" and middle "K" this gives "Doe, Jan K", which ToString
            // returns.
            _fullName = String.Format("{0}, {1} {2}", _lastName, _firstName, _middleName);
            _transactions = new BindingList<IBankTransaction>();
            _transactions.AllowNew = true;
            _transactions.AllowEdit = true;
            _transactions.AllowRemove = true;
            _transactions.ListChanged += new ListChangedEventHandler(_transactions_ListChanged);
        }

        void _transactions_ListChanged(object sender, ListChangedEventArgs e)
        {
            // List changes made before a history is assigned leave the balances untouched.
            if(_netWorthHistory != null) {
                CalculateBalances();
            }
        }

        public void CalculateBalances()
        {
            if(Transactions.Count == 0) {
                return;
            }

            // Sorts a copy, so the bound list keeps its own order.
            List<IBankTransaction> sortedTransactions = new List<IBankTransaction>(Transactions);
            sortedTransactions.Sort((t1, t2) =>
            {
                return t1.Date.CompareTo(t2.Date);
            });

            // The earliest transaction's stored Balance is the opening figure and its Amount is
            // not added again. For example, balances start at 100, then amounts -30 and +50 give
            // 70 and 120.
            decimal balance = sortedTransactions[0].Balance;
            for(int i = 1; i < sortedTransactions.Count; i++)
            {
                balance += sortedTransactions[i].Amount;
                sortedTransactions[i].Balance = balance;
            }
            if(NetWorthHistory != null) {
                foreach(IBankTransaction t in sortedTransactions) {
                    // foreach casts each entry to NetWorth. Because transactions are visited in
                    // date order, each matching month ends with the balance of its last
                    // transaction, and months with no transactions keep their old value.
                    foreach (NetWorth nw in NetWorthHistory) {
                        if (nw.Date.Month == t.Date.Month) {
                            if(nw.Date.Year == t.Date.Year) {
                                nw.Value = Decimal.ToDouble(t.Balance);
                            }                           
                        }
                    }
                }
            }
        }

        public int ID
        {
            get
            {
                return _id;
            }
        }
        public string FirstName
        {
            get
            {
                return _firstName;
            }
        }

        public string LastName
        {
            get
            {
                return _lastName;
            }
        }

        public string MiddleName
        {
            get
            {
                return _middleName;
            }
        }
        public INetWorthHistory NetWorthHistory
        {
            get
            {
                return _netWorthHistory;
            }
            set
            {
                // Assigning null stops later recalculation, but the transactions below are still
                // initialized.
                _netWorthHistory = value;
                if(_netWorthHistory != null) {
                    CalculateBalances();
                }
                // Only transactions present now are committed, so cancelling an edit on them
                // restores their fields instead of removing them.
                foreach (IBankTransaction t in Transactions) {
                    t.Initialize(Transactions, false);
                }
            }
        }
        public BindingList<IBankTransaction> Transactions
        {
            get
            {
                return _transactions;
            }
        }

        public override string ToString()
        {
            return _fullName;
        }
    }
}
