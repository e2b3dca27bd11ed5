namespace MyFinances.Contracts
{
    /// <summary>A view that a host shows by placing its control.</summary>
    public interface IVisualSurface
    {
        System.Windows.Forms.Control VisualSurface { get; }
    }
}
