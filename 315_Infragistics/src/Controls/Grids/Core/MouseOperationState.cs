/*
 * Stages of a mouse operation, from not started through ending or cancelling.
 */
namespace Infragistics.Controls.Grids.Core
{
    internal enum MouseOperationState
    {
        NotStarted,
        Starting,
        Started,
        Ending,
        Cancelling
    }
}
