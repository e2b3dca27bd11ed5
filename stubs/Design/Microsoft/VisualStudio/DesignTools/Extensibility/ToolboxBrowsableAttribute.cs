// Stand-in for the Visual Studio designer extensibility API (not its code): whether (and how) a type shows in the designer's toolbox.
using System;
namespace Microsoft.VisualStudio.DesignTools.Extensibility
{
    [AttributeUsage(AttributeTargets.Class, AllowMultiple = false)]
    public sealed class ToolboxBrowsableAttribute : Attribute
    {
        public static readonly ToolboxBrowsableAttribute Yes = new ToolboxBrowsableAttribute(true);
        public static readonly ToolboxBrowsableAttribute No = new ToolboxBrowsableAttribute(false);

        public ToolboxBrowsableAttribute(bool browsable)
        {
            this.Browsable = browsable;
        }

        public ToolboxBrowsableAttribute(ToolboxBrowsableBehavior behavior)
        {
            this.Behavior = behavior;
        }

        public bool Browsable { get; private set; }

        public ToolboxBrowsableBehavior? Behavior { get; private set; }
    }
}
