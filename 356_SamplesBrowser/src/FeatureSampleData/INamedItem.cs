// Written for the browser: the first commit calls this class but does not hold it; its behaviour follows the callers.
namespace SamplesBrowser.FeatureSampleData
{
	/// <summary>
	/// An item of the feature sample lists: looked up by Name, sorted and shown by DisplayText.
	/// </summary>
	public interface INamedItem
	{
		string Name { get; }
		string DisplayText { get; }
	}
}
