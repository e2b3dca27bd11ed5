// Stand-in for the vendor control library (not its code): holds the editors namespace that the library's files import (no editor types from it are used here).
namespace Infragistics.Win.Editors
{
	internal static class EditorsNamespace
	{
	}
}
