// Stand-in for the vendor's WPF control library (not its code): the financial chart control (a plain class: WPF does not run here).
namespace Infragistics.Controls.Charts
{
    public class XamFinancialChart
    {
    }
}
