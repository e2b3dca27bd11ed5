using System.Collections.Generic;

namespace MyFinances.Contracts
{
    /// <summary>A customer's net worth over time, oldest first.</summary>
    public interface INetWorthHistory : IList<INetWorth>
    {
        int CustomerID { get; }
    }
}
