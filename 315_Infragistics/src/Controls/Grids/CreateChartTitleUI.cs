/*
 * Builds a chart title UI object for a chart, given the previous object.
 */
using Infragistics.Documents.Excel;

namespace Infragistics.Controls.Grids
{
    internal delegate object CreateChartTitleUI(WorksheetChart chart, object oldUI);
}
