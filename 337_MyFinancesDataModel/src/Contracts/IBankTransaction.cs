using System;
using System.ComponentModel;

namespace MyFinances.Contracts
{
    /// <summary>A bank transaction of a customer: the amount, the balance after it, and what it was for.</summary>
    public interface IBankTransaction
    {
        decimal Amount { get; set; }
        decimal Balance { get; set; }
        string Category { get; set; }
        int CustomerID { get; }
        DateTime Date { get; set; }
        string Description { get; set; }
        string StatementPeriod { get; set; }

        /// <summary>Ties the transaction to the list that holds it; a new one is taken out of the list again when its edit is cancelled.</summary>
        void Initialize(BindingList<IBankTransaction> owner, bool isNew);
    }
}
