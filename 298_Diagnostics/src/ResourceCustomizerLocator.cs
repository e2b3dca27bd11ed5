using System.Resources;
using Infragistics.Shared;
using Infragistics.Win;

/// <summary>
/// Static readonly, so one instance is created with the type and never replaced.
/// </summary>
internal class ResourceCustomizerLocator
{
    // Centralized resource customizer used by the assembly.
    //
    internal static readonly ResourceCustomizer Customizer = new ResourceCustomizer();
}
