// Stand-in for the vendor's WPF control library (not its code): the design-time helpers the design assemblies call.
using Microsoft.VisualStudio.DesignTools.Extensibility.Metadata;
using Microsoft.VisualStudio.DesignTools.Extensibility.Model;
namespace Infragistics.Windows.Design
{
    public static class DesignTimeUtilities
    {
        public static void SetPropValueHelper(ModelProperty property, object value)
        {
            property.SetValue(value);
        }

        public static TypeIdentifier GetWpfFrameworkType(string typeName)
        {
            return new TypeIdentifier("http://schemas.microsoft.com/winfx/2006/xaml/presentation", typeName);
        }

        public static TypeIdentifier GetInfragisticsXamlType(string typeName)
        {
            return new TypeIdentifier(typeName);
        }

        /// <summary>Whether item lies below ancestor in the model (follows the Parent chain).</summary>
        public static bool IsDescendant(ModelItem ancestor, ModelItem item)
        {
            for (ModelItem parent = item.Parent; parent != null; parent = parent.Parent)
            {
                if (object.Equals(parent, ancestor))
                    return true;
            }

            return false;
        }
    }
}
