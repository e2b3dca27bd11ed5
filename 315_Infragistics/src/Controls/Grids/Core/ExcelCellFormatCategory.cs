/*
 * Number format categories for a cell, from General through Custom.
 */
namespace Infragistics.Controls.Grids.Core
{
    internal enum ExcelCellFormatCategory
    {
        General,
        Number,
        Currency,
        Accounting,
        Date,
        Time,
        Percentage,
        Fraction,
        Scientific,
        Text,
        Custom,
    }
}
