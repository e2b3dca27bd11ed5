// Stand-in for the vendor control library (not its code): what dragging the mouse over a chart does.
namespace Infragistics.Win.DataVisualization
{
    public enum InteractionState
    {
        None,
        DragZoom,
        DragPan
    }
}
