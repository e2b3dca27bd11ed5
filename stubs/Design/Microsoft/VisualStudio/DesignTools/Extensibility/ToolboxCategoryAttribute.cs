// Stand-in for the Visual Studio designer extensibility API (not its code): the toolbox category (asset library tab) a type is listed under.
using System;
namespace Microsoft.VisualStudio.DesignTools.Extensibility
{
    [AttributeUsage(AttributeTargets.Class, AllowMultiple = false)]
    public sealed class ToolboxCategoryAttribute : Attribute
    {
        public ToolboxCategoryAttribute(string categoryPath)
        {
            this.CategoryPath = categoryPath;
        }

        public string CategoryPath { get; private set; }
    }
}
