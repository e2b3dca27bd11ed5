// Stand-in for the vendor control library (not its code): how fast the parts of a series come in when it is shown.
namespace Infragistics.Win.DataVisualization
{
    public enum TransitionInSpeedType
    {
        Auto,
        Normal,
        ValueScaled,
        IndexScaled,
        Random,
    }
}
