// Stand-in for the vendor's WPF control library (not its code): the ribbon design assembly's smart tag helpers, which no part holds: each adds its standard group.
using Infragistics.Windows.Design.SmartTagFramework;
using Microsoft.VisualStudio.DesignTools.Extensibility;
using Microsoft.VisualStudio.DesignTools.Extensibility.Model;
namespace Infragistics.Windows.Design.Ribbon
{
    public static class DALHelpers
    {
        public static ActionListGroupBuilder AddButtonGroup(ActionListBuilder builder, bool isExpanded)
        {
            return builder.StartGroup("Button", isExpanded);
        }

        public static ActionListGroupBuilder AddStringsGroup(ActionListBuilder builder, bool isExpanded)
        {
            return builder.StartGroup("Strings", isExpanded);
        }

        public static ActionListGroupBuilder AddImagesGroup(ActionListBuilder builder, bool isExpanded)
        {
            return builder.StartGroup("Images", isExpanded);
        }

        public static ActionListGroupBuilder AddQatGroup(ActionListBuilder builder, bool isExpanded)
        {
            return builder.StartGroup("Quick Access Toolbar", isExpanded);
        }

        public static ActionListGroupBuilder AddQatGroup(ActionListBuilder builder, bool isExpanded, bool canAddToQat)
        {
            return builder.StartGroup("Quick Access Toolbar", isExpanded);
        }

        public static void AddItemToQat(EditingContext context, ModelItem item)
        {
        }
    }
}
