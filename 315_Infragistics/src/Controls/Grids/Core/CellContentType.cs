/*
 * Kinds of cell content: Default, Text, Date or Number.
 */
namespace Infragistics.Controls.Grids.Core
{
    internal enum CellContentType
    {
        Default, Text, Date, Number
    }
}
