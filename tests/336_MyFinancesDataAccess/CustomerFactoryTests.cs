/*
 * Checks the customers the data factory builds: three of them, each with its own 84 transactions
 * and a twelve-entry net worth history. Transactions come newest first, with the newest falling on
 * today. Each history point carries a month's closing balance. Every test reads from a fresh
 * factory and compares against DateTime.Today.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using MyFinances.Contracts;
using MyFinances.DataAccess;
using Xunit;

namespace MyFinances.DataAccess.Tests
{
    public class CustomerFactoryTests
    {
        [Fact]
        public void CreateCustomers_ReadsTheCustomersWithTheirOwnTransactionsAndHistories()
        {
            IList<ICustomer> customers = new CustomerFactory().CreateCustomers();
            Assert.Equal(new[] { 1, 2, 3 }, customers.Select(c => c.ID).ToArray());
            Assert.Equal("Berg, Anna Maria", customers[0].ToString());
            foreach (ICustomer customer in customers)
            {
                Assert.Equal(84, customer.Transactions.Count);
                // Every transaction and the history carry the owner's ID, so no customer's data is
                // mixed into another's.
                Assert.All(customer.Transactions, t => Assert.Equal(customer.ID, t.CustomerID));
                Assert.Equal(customer.ID, customer.NetWorthHistory.CustomerID);
                Assert.Equal(12, customer.NetWorthHistory.Count);
            }
        }

        [Fact]
        public void CreateCustomers_MovesTheNewestTransactionToToday_NewestFirst()
        {
            IList<ICustomer> customers = new CustomerFactory().CreateCustomers();
            DateTime newest = customers.SelectMany(c => c.Transactions).Max(t => t.Date);
            Assert.Equal(DateTime.Today, newest.Date);
            IBankTransaction[] transactions = customers[0].Transactions.ToArray();
            // Each date is no later than the one before it; equal dates are allowed.
            for (int i = 1; i < transactions.Length; i++)
                Assert.True(transactions[i - 1].Date >= transactions[i].Date);
        }

        [Fact]
        public void CreateCustomers_SpreadsTheNetWorthOverTheLastTwelveMonths_WithTheMonthsClosingBalance()
        {
            ICustomer customer = new CustomerFactory().CreateCustomers()[1];
            // Twelve monthly points end today, so the first lies eleven months back.
            Assert.Equal(DateTime.Today.AddMonths(-11), customer.NetWorthHistory[0].Date);
            Assert.Equal(DateTime.Today, customer.NetWorthHistory[11].Date);
            // The latest transaction of the current month carries the balance the month closed at,
            // which the last history point must match.
            IBankTransaction lastOfMonth = customer.Transactions
                .Where(t => t.Date.Year == DateTime.Today.Year && t.Date.Month == DateTime.Today.Month)
                .OrderBy(t => t.Date).Last();
            Assert.Equal((double)lastOfMonth.Balance, customer.NetWorthHistory[11].Value);
        }
    }
}
