// Stand-in for the vendor's WPF control library (not its code): the ribbon design assembly's helper, which no part holds: the ribbon types by full name and the table builder.
using Microsoft.VisualStudio.DesignTools.Extensibility.Metadata;
namespace Infragistics.Windows.Design.Ribbon
{
    public static class DesignMetadataHelper
    {
        private const string Ns = "Infragistics.Windows.Ribbon.";

        public static readonly TypeIdentifier XamRibbonType = new TypeIdentifier(Ns + "XamRibbon");
        public static readonly TypeIdentifier RibbonTabItemType = new TypeIdentifier(Ns + "RibbonTabItem");
        public static readonly TypeIdentifier RibbonGroupType = new TypeIdentifier(Ns + "RibbonGroup");
        public static readonly TypeIdentifier RibbonGroupCollectionType = new TypeIdentifier(Ns + "RibbonGroupCollection");
        public static readonly TypeIdentifier ApplicationMenuType = new TypeIdentifier(Ns + "ApplicationMenu");
        public static readonly TypeIdentifier ApplicationMenu2010Type = new TypeIdentifier(Ns + "ApplicationMenu2010");
        public static readonly TypeIdentifier QuickAccessToolbarType = new TypeIdentifier(Ns + "QuickAccessToolbar");
        public static readonly TypeIdentifier ButtonToolType = new TypeIdentifier(Ns + "ButtonTool");
        public static readonly TypeIdentifier CheckBoxToolType = new TypeIdentifier(Ns + "CheckBoxTool");
        public static readonly TypeIdentifier RadioButtonToolType = new TypeIdentifier(Ns + "RadioButtonTool");
        public static readonly TypeIdentifier ToggleButtonToolType = new TypeIdentifier(Ns + "ToggleButtonTool");
        public static readonly TypeIdentifier ComboEditorToolType = new TypeIdentifier(Ns + "ComboEditorTool");
        public static readonly TypeIdentifier MaskedEditorToolType = new TypeIdentifier(Ns + "MaskedEditorTool");
        public static readonly TypeIdentifier TextEditorToolType = new TypeIdentifier(Ns + "TextEditorTool");
        public static readonly TypeIdentifier MenuToolType = new TypeIdentifier(Ns + "MenuTool");
        public static readonly TypeIdentifier SeparatorToolType = new TypeIdentifier(Ns + "SeparatorTool");
        public static readonly TypeIdentifier LabelToolType = new TypeIdentifier(Ns + "LabelTool");
        public static readonly TypeIdentifier ToolHorizontalWrapPanelType = new TypeIdentifier(Ns + "ToolHorizontalWrapPanel");
        public static readonly TypeIdentifier ToolVerticalWrapPanelType = new TypeIdentifier(Ns + "ToolVerticalWrapPanel");

        public static AttributeTableBuilder GetAttributeTableBuilder()
        {
            return new AttributeTableBuilder();
        }
    }
}
