// Stand-in for the vendor control library (not its code): how an appearance's alpha is applied.
namespace Infragistics.Win
{
    public enum Alpha
    {
        Default,
        Transparent,
        UseAlphaLevel,
        Opaque
    }
}
