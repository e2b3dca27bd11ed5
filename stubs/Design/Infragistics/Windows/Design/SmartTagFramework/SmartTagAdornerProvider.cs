// Stand-in for the vendor's WPF control library (not its code): the smart tag panel feature; Register keeps the panel definition per type.
using System;
using System.Collections.Generic;
using Microsoft.VisualStudio.DesignTools.Extensibility.Interaction;
using Microsoft.VisualStudio.DesignTools.Extensibility.Metadata;
namespace Infragistics.Windows.Design.SmartTagFramework
{
    public class SmartTagAdornerProvider : PrimarySelectionAdornerProvider
    {
        private static readonly Dictionary<TypeIdentifier, Action<ActionListBuilder>> registrations = new Dictionary<TypeIdentifier, Action<ActionListBuilder>>();

        /// <summary>The types a smart tag panel was registered for.</summary>
        public static IEnumerable<TypeIdentifier> RegisteredTypes
        {
            get { return registrations.Keys; }
        }

        public static void Register(TypeIdentifier type, Action<ActionListBuilder> definePanel)
        {
            registrations[type] = definePanel;
        }
    }
}
