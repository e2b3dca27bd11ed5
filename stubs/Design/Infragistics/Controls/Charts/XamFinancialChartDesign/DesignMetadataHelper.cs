// Stand-in for the vendor's WPF control library (not its code): the design assembly's helper, which no part holds: adds attributes by full type name to the (older API) builder; CreateCategory as the parts' own copies do it.
using System;
using System.ComponentModel;
using System.Reflection;
using Microsoft.Windows.Design.Metadata;
namespace Infragistics.Controls.Charts.XamFinancialChartDesign
{
    public static class DesignMetadataHelper
    {
        /// <summary>The assembly that holds the control types (here: the stand-ins').</summary>
        public static Assembly MainAssembly
        {
            get { return typeof(DesignMetadataHelper).Assembly; }
        }

        public static void AddCustomAttributes(AttributeTableBuilder builder, string typeName, params Attribute[] attributes)
        {
            builder.AddCustomAttributes(typeName, null, attributes);
        }

        public static void AddCustomAttributes(AttributeTableBuilder builder, string typeName, string memberName, params Attribute[] attributes)
        {
            builder.AddCustomAttributes(typeName, memberName, attributes);
        }

        public static CategoryAttribute CreateCategory(string res, string controlType)
        {
            return new CategoryAttribute(res);
        }
    }
}
