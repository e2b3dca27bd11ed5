/*
 * Exposes a single shared ResourceCustomizer instance through a static field, created when the
 * class initializes.
 */
using Infragistics.Shared;

using System.Resources;

internal class ResourceCustomizerLocator
{
    public ResourceCustomizerLocator()
    {
    }

    internal static readonly ResourceCustomizer Customizer = new ResourceCustomizer();
}
