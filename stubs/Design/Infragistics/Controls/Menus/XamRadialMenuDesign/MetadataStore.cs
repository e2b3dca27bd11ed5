// Stand-in for the vendor's WPF control library (not its code): the radial menu design assembly's registration class, which no part holds: the menu types by full name.
using Microsoft.VisualStudio.DesignTools.Extensibility.Metadata;
namespace Infragistics.Controls.Menus.XamRadialMenuDesign
{
    public static class MetadataStore
    {
        private const string Ns = "Infragistics.Controls.Menus.";

        public static readonly TypeIdentifier XamRadialMenuType = new TypeIdentifier(Ns + "XamRadialMenu");
        public static readonly TypeIdentifier RadialMenuItemType = new TypeIdentifier(Ns + "RadialMenuItem");
        public static readonly TypeIdentifier RadialMenuColorItemType = new TypeIdentifier(Ns + "RadialMenuColorItem");
        public static readonly TypeIdentifier RadialMenuColorWellType = new TypeIdentifier(Ns + "RadialMenuColorWell");
        public static readonly TypeIdentifier RadialMenuNumericItemType = new TypeIdentifier(Ns + "RadialMenuNumericItem");
        public static readonly TypeIdentifier RadialMenuNumericGaugeType = new TypeIdentifier(Ns + "RadialMenuNumericGauge");
    }
}
