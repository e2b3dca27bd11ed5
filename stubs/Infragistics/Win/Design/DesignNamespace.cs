// Stand-in for the vendor control library (not its code): holds the designer namespace that the library's files import (no designer types are used here).
namespace Infragistics.Win.Design
{
	internal static class DesignNamespace
	{
	}
}
