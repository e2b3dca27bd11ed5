// Stand-in for the vendor's WPF control library (not its code): the design files import this namespace but use none of its types; this internal type only makes it exist.
namespace Infragistics.Windows.Design.Services
{
    internal static class ImportedNamespace
    {
    }
}
