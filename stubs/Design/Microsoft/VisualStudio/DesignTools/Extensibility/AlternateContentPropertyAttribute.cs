// Stand-in for the Visual Studio designer extensibility API (not its code): marks a property whose content the designer shows besides the main content.
using System;
namespace Microsoft.VisualStudio.DesignTools.Extensibility
{
    [AttributeUsage(AttributeTargets.Property, AllowMultiple = false)]
    public sealed class AlternateContentPropertyAttribute : Attribute
    {
    }
}
