// Stand-in for the vendor control library (not its code): a three-state boolean setting.
namespace Infragistics.Win
{
    public enum DefaultableBoolean
    {
        Default,
        True,
        False
    }
}
