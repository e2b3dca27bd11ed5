// Stand-in for the vendor control library (not its code): an internal object that hands out its public wrapper.
namespace Infragistics.Controls.Charts.Services
{
    public interface IWidgetInternalObject
    {
        object ExternalObject { get; }
    }
}
