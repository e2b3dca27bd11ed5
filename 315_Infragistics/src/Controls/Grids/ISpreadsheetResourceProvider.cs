/*
 * Indexed lookup of spreadsheet resources by id, with a version number and property change
 * notifications.
 */
using Infragistics.Controls.Grids.Core;
namespace Infragistics.Controls.Grids
{
    internal interface ISpreadsheetResourceProvider : ISupportPropertyChangeNotifications, ITypedSupportPropertyChangeNotifications<object, string> 
    {
        object this[SpreadsheetResourceId resourceId] { get; }
        int ResourceVersion { get; }
    }
}
