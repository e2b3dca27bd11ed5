// Stand-in for the vendor control library (not its code): border styles of the library's elements.
namespace Infragistics.Win
{
    public enum UIElementBorderStyle
    {
        Default,
        None,
        Dotted,
        Solid,
        RaisedSoft,
        Raised,
        Dashed,
        Etched,
        Inset,
        InsetSoft,
        Rounded1,
        Rounded1Etched,
        Rounded4,
        Rounded4Thick,
        TwoColor,
        ThinSolid,
        SolidShade3D,
        Rounded3,
    }
}
