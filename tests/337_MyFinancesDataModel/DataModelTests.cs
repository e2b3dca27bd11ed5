/*
 * Checks the in-memory customer model. Running balances are worked out from transaction dates,
 * each history entry gets its month's closing balance, and edits through IEditableObject can be
 * rolled back. CustomerWithHistory adds three transactions out of date order and a two-month
 * history with zero values. Every figure asserted therefore comes from the model's own working.
 */
using System;
using System.ComponentModel;
using MyFinances.Contracts;
using MyFinances.DataModel;
using Xunit;

namespace MyFinances.DataModel.Tests
{
    public class DataModelTests
    {
        static Customer CustomerWithHistory()
        {
            Customer customer = new Customer(7, "Ada", "Lovelace", "King");
            // Added out of date order: February's pay, then the January opening with 100 in its
            // second decimal, then a February lunch.
            customer.Transactions.Add(new BankTransaction(20m, 0m, "Salary", 7, new DateTime(2024, 2, 10), "Pay", "2024-02"));
            customer.Transactions.Add(new BankTransaction(0m, 100m, "Opening", 7, new DateTime(2024, 1, 5), "Opening", "2024-01"));
            customer.Transactions.Add(new BankTransaction(-5m, 0m, "Food", 7, new DateTime(2024, 2, 20), "Lunch", "2024-02"));
            NetWorthHistory history = new NetWorthHistory(7);
            // Zero values, to be filled in when the history is set on the customer.
            history.Add(new NetWorth(new DateTime(2024, 1, 31), 0));
            history.Add(new NetWorth(new DateTime(2024, 2, 28), 0));
            customer.NetWorthHistory = history;
            return customer;
        }

        [Fact]
        public void NetWorthHistory_Set_WorksTheRunningBalancesAndEachMonthsClosingBalanceOut()
        {
            Customer customer = CustomerWithHistory();
            // Balances follow dates while the list keeps its adding order. January opens at 100,
            // February 10 adds 20 to reach 120, and February 20 takes 5 to leave 115.
            Assert.Equal(120m, customer.Transactions[0].Balance);
            Assert.Equal(115m, customer.Transactions[2].Balance);
            // January closes at 100, and February at 115, its last balance.
            Assert.Equal(100d, customer.NetWorthHistory[0].Value);
            Assert.Equal(115d, customer.NetWorthHistory[1].Value);
            Assert.Equal("Lovelace, Ada King", customer.ToString());
        }

        [Fact]
        public void ChangingTheList_WorksTheBalancesOutAgain()
        {
            Customer customer = CustomerWithHistory();
            customer.Transactions.Add(new BankTransaction(-15m, 0m, "Food", 7, new DateTime(2024, 2, 25), "Dinner", "2024-02"));
            // A dinner of 15 on February 25 leaves 115 - 15 = 100, which also becomes February's
            // close.
            Assert.Equal(100m, customer.Transactions[3].Balance);
            Assert.Equal(100d, customer.NetWorthHistory[1].Value);
        }

        [Fact]
        public void CancellingAnEdit_RestoresAnExistingTransaction_AndRemovesANewOne()
        {
            Customer customer = CustomerWithHistory();
            IEditableObject existing = (IEditableObject)customer.Transactions[0];
            existing.BeginEdit();
            customer.Transactions[0].Amount = 999m;
            customer.Transactions[0].Description = "Changed";
            // Cancelling after BeginEdit puts back both changed fields.
            existing.CancelEdit();
            Assert.Equal(20m, customer.Transactions[0].Amount);
            Assert.Equal("Pay", customer.Transactions[0].Description);

            BankTransaction added = new BankTransaction(1m, 0m, "", 7, DateTime.Today, "", "");
            // Initialized as new against the list, so a cancel before any end removes it from the
            // list again.
            added.Initialize(customer.Transactions, true);
            customer.Transactions.Add(added);
            ((IEditableObject)added).CancelEdit();
            Assert.DoesNotContain(added, customer.Transactions);

            BankTransaction kept = new BankTransaction(1m, 0m, "", 7, DateTime.Today, "", "");
            kept.Initialize(customer.Transactions, true);
            customer.Transactions.Add(kept);
            ((IEditableObject)kept).EndEdit();
            ((IEditableObject)kept).CancelEdit();
            Assert.Contains(kept, customer.Transactions);
        }
    }
}
