namespace MyFinances.Contracts
{
    /// <summary>A view of one customer's accounts.</summary>
    public interface IAccountsView
    {
        ICustomer Customer { get; set; }
    }
}
