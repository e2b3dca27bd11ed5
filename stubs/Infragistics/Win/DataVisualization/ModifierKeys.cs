// Stand-in for the vendor control library (not its code): the modifier keys that switch a chart's mouse interaction.
namespace Infragistics.Win.DataVisualization
{
    [System.Flags]
    public enum ModifierKeys
    {
        None = 0,
        Alt = 1,
        Control = 2,
        Shift = 4
    }
}
