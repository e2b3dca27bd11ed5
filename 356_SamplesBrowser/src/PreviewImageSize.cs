// Written for the browser: the first commit calls this class but does not hold it; its behaviour follows the callers.
namespace SamplesBrowser
{
	/// <summary>
	/// The preview images a sample carries in its SamplesBrowser resources; the member names are
	/// the resource keys.
	/// </summary>
	public enum PreviewImageSize
	{
		Large80,
		Large100,
		Large140,
		Large180,
		Medium80,
		Medium100,
		Medium140,
		Medium180,
	}
}
