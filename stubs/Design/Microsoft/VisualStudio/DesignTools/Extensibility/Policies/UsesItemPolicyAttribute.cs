// Stand-in for the Visual Studio designer extensibility API (not its code): names the policy that decides which items a feature provider applies to.
using System;
namespace Microsoft.VisualStudio.DesignTools.Extensibility.Policies
{
    [AttributeUsage(AttributeTargets.Class, AllowMultiple = true)]
    public sealed class UsesItemPolicyAttribute : Attribute
    {
        public UsesItemPolicyAttribute(Type itemPolicyType)
        {
            this.ItemPolicyType = itemPolicyType;
        }

        public Type ItemPolicyType { get; private set; }
    }
}
