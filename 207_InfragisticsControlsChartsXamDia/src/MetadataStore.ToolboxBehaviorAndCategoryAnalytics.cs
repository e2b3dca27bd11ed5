/*
 * Provides design-time metadata pieces: a reflection lookup for a toolbox behavior type, and a
 * category attribute that records each control whose category text gets resolved. The category
 * attribute returns the base localized text unchanged and only adds to a static record.
 */
using System;
using System.Linq;
using System.Runtime.CompilerServices;
using System.Collections.Generic;
using System.Windows;
using System.Windows.Media.Animation;
using System.Windows.Controls;
using System.Windows.Controls.Primitives;
using System.Windows.Automation.Peers;
using System.Windows.Automation;
using System.Windows.Markup;
using System.ComponentModel;
using System.Resources;
using System.Reflection;
using Microsoft.VisualStudio.DesignTools.Extensibility;
using Microsoft.VisualStudio.DesignTools.Extensibility.Attributes;
using Microsoft.VisualStudio.DesignTools.Extensibility.Metadata;


namespace Infragistics.Controls.Charts.XamDiagramDesign
{
    internal partial class MetadataStore : IProvideAttributeTable
    {
        public MetadataStore() { }

        /// <summary>
        /// Found by name among the public types of the assembly that defines
        /// ToolboxBrowsableAttribute; FirstOrDefault leaves this null when no such type exists.
        /// </summary>
        internal static Type ToolboxBrowsableBehaviorType = typeof(ToolboxBrowsableAttribute).Assembly.GetExportedTypes().FirstOrDefault(type => type.Name == "ToolboxBrowsableBehavior");

        private static byte _toolBoxBrowsableBehaviur_AddedByDefault = 0;
        private static byte _toolBoxBrowsableBehavior_CanBeAdded = 1;
        private static byte _toolBoxBrowsableBehaviur_Disabled = 2;
    }

    internal class CategoryAttributeAnalytics : CategoryAttribute
    {
        /// <summary>
        /// Static, so every instance shares it; keys are control names and values are always null,
        /// which makes it a set of controls already seen.
        /// </summary>
        private static Dictionary<string, object> sentItems = new Dictionary<string, object>();
        private readonly Assembly _assembly;
        private readonly string _control;

        public CategoryAttributeAnalytics(string description, Assembly assembly, string control)
            : base(description)
        {
            _assembly = assembly;
            _control = control;
        }

        protected override string GetLocalizedString(string value)
        {
            string localized = base.GetLocalizedString(value);

            // The check stops Add from throwing on a duplicate key when several attributes share a
            // control name or the same string is localized again.
            if (!sentItems.ContainsKey(_control))
            {
                sentItems.Add(_control, null);
            }
            return localized;
        }
    }
}
