// Stand-in for the Visual Studio designer extensibility API (not its code): attaches a feature provider (initializer, adorner, value provider ...) to a type.
using System;
namespace Microsoft.VisualStudio.DesignTools.Extensibility.Features
{
    [AttributeUsage(AttributeTargets.Class, AllowMultiple = true)]
    public sealed class FeatureAttribute : Attribute
    {
        public FeatureAttribute(Type featureProviderType)
        {
            this.FeatureProviderType = featureProviderType;
        }

        public Type FeatureProviderType { get; private set; }
    }
}
