// Stand-in for the vendor control library (not its code): the shared assembly's resource strings (nothing here reads them).
namespace Infragistics.Shared
{
	internal static class Resources
	{
	}
}
