// Stand-in for the vendor control library (not its code): the OthersCategoryType enumeration (how the others threshold is read).
namespace Infragistics.Win.DataVisualization
{
    public enum OthersCategoryType
    {
        Number,
        Percent
    }
}
