/*
 * Exposes a single shared ResourceCustomizer, created once at type initialization and held in a
 * static readonly field.
 */
using System.Windows.Forms;
using Infragistics.Shared;
using Infragistics.Resources;
using Infragistics.ComponentModel; 
using Infragistics.Collections;

	internal class ResourceCustomizerLocator
	{
		internal readonly static ResourceCustomizer Customizer = new ResourceCustomizer();
	}
