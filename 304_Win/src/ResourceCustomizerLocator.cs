/*
 * Exposes one shared ResourceCustomizer, created once at type initialization.
 */
using Infragistics.Shared;

internal class ResourceCustomizerLocator
{
	internal static readonly ResourceCustomizer Customizer = new ResourceCustomizer();
}
