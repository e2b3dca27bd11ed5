// Stand-in for the vendor control library (not its code): the ConversionDirection enumeration.
using System;

namespace Infragistics.Win
{
	public enum ConversionDirection
	{
		EditorToOwner,
		OwnerToEditor,
		DisplayToEditor,
		EditorToDisplay
	}
}
