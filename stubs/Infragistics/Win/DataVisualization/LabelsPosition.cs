// Stand-in for the vendor control library (not its code): where slice labels of a pie or ring sit.
namespace Infragistics.Win.DataVisualization
{
    public enum LabelsPosition
    {
        None,
        Center,
        InsideEnd,
        OutsideEnd,
        BestFit,
    }
}
