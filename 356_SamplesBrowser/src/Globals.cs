// Written for the browser: the first commit calls this class but does not hold it; its behaviour follows the callers.
namespace SamplesBrowser
{
	internal static class Globals
	{
		/// <summary>
		/// The control library's version, as the samples state it in VersionCreated/VersionUpdated
		/// and as the install folder and registry key name it.
		/// </summary>
		internal const string ShortVersion = "20.2";
	}
}
