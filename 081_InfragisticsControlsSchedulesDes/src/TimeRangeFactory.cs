/*
 * Creates new items for the property editor, leaving the creation of the requested type to
 * NewItemFactory.
 */
using Microsoft.VisualStudio.DesignTools.Extensibility.PropertyEditing;

namespace Infragistics.Controls.SchedulesDesign
{
    using System;

    internal class TimeRangeFactory : NewItemFactory
    {
        public override object CreateInstance(Type type)
        {
			return base.CreateInstance(type);
        }
    }
}
