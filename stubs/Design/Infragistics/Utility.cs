// Stand-in for the vendor's WPF control library (not its code): the design assemblies' usage-report calls; here they send nothing and add nothing.
using System;
using Microsoft.Windows.Design.Metadata;
namespace Infragistics
{
    public static class Utility
    {
        public static void SendWebRequest(RequestData data)
        {
        }

        public static void AddTelemetryAttributes(AttributeTableBuilder builder, Type controlType)
        {
        }
    }
}
