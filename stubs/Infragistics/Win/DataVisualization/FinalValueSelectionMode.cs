// Stand-in for the vendor control library (not its code): which value a final value layer marks.
namespace Infragistics.Win.DataVisualization
{
    public enum FinalValueSelectionMode
    {
        Auto,
        Final,
        FinalVisible
    }
}
