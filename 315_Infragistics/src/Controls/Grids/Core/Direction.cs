/*
 * The four directions: left, right, up and down.
 */
namespace Infragistics.Controls.Grids.Core
{
    internal enum Direction
    {
        Left,
        Right,
        Up,
        Down
    }
}
