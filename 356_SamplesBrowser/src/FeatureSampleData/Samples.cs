// Written for the browser: the first commit calls this class but does not hold it; its behaviour follows the callers.
namespace SamplesBrowser.FeatureSampleData
{
	/// <summary>
	/// The samples of one feature (or the What's New samples of a category). Controls and feature
	/// categories are filtered by the lists above this one, so a sample is only held back by the
	/// text search.
	/// </summary>
	public class Samples : FilterableBindingList<SampleInfo>
	{
		private FeatureSamplesFilterCriteria featureSamplesFilterCriteria;

		public override bool MeetsFilterCriteria(SampleInfo item)
		{
			if (this.featureSamplesFilterCriteria != null && this.featureSamplesFilterCriteria.HasTextFilter &&
				!this.featureSamplesFilterCriteria.FilteredInSamplesByText.Contains(item))
			{
				return false;
			}

			return base.MeetsFilterCriteria(item);
		}

		internal void SetFilterCriteria(FeatureSamplesFilterCriteria featureSamplesFilterCriteria)
		{
			this.featureSamplesFilterCriteria = featureSamplesFilterCriteria;
			BumpFilteredListVersion();
		}
	}
}
