/*
 * Arithmetic operations: None, Add, Subtract, Multiply and Divide.
 */
namespace Infragistics.Controls.Grids.Core
{
    internal enum LoadMathOperation
    {
        None,
        Add,
        Subtract,
        Multiply,
        Divide
    }
}
