using System.ComponentModel;

namespace MyFinances.Contracts
{
    /// <summary>A customer of the bank: the name, the bank transactions and the net worth history.</summary>
    public interface ICustomer
    {
        int ID { get; }
        string FirstName { get; }
        string LastName { get; }
        string MiddleName { get; }
        INetWorthHistory NetWorthHistory { get; set; }
        BindingList<IBankTransaction> Transactions { get; }

        /// <summary>Works each transaction's running balance out and puts each month's closing balance in the net worth history.</summary>
        void CalculateBalances();
    }
}
