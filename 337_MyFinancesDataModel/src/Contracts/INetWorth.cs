using System;

namespace MyFinances.Contracts
{
    /// <summary>A customer's net worth on a date.</summary>
    public interface INetWorth
    {
        DateTime Date { get; set; }
        double Value { get; set; }
    }
}
