/*
 * Forms the lowest level of the filtered tree shown: each SampleFeature holds a Samples list. The
 * criteria object, refresh and sort calls from the control level are passed on to that list, so
 * every level filters on the same criteria.
 */
namespace SamplesBrowser.FeatureSampleData
{
    public class SampleFeatures : FilterableBindingList<SampleFeature>
    {
        private FeatureSamplesFilterCriteria featureSamplesFilterCriteria;

        public bool Exists(string controlName)
        {
            // Compares controlName against each feature's Name by a linear, case-sensitive scan.
            foreach (SampleFeature sampleFeature in this)
            {
                if (string.Compare(sampleFeature.Name, controlName) == 0)
                {
                    return true;
                }
            }

            return false;
        }       
        public override bool MeetsFilterCriteria(SampleFeature item)
        {
            // A feature's Name is matched against FilteredInFeatureCategories; with no criteria or
            // an empty set, every name goes on to the next check.
            if (featureSamplesFilterCriteria != null && featureSamplesFilterCriteria.FilteredInFeatureCategories.Count > 0 &&
                !featureSamplesFilterCriteria.FilteredInFeatureCategories.Contains(item.Name))
            {
                return false;
            }

            // If there are no samples in this feature that are visible, don't show
            // the feature            
            if ( item.Samples.FilteredInCount == 0)
            {
                return false;
            }

            return base.MeetsFilterCriteria(item);
        }

        public override void RefreshFilters()
        {
            // Sample lists are refreshed first because the check above reads
            // Samples.FilteredInCount.
            foreach (SampleFeature sampleFeature in this)
            {
                sampleFeature.Samples.RefreshFilters();
            }
            
            base.RefreshFilters();
        }        

        internal void SetFilterCriteria(FeatureSamplesFilterCriteria featureSamplesFilterCriteria)
        {
            this.featureSamplesFilterCriteria = featureSamplesFilterCriteria;
            foreach (SampleFeature sampleFeature in this)
            {
                // The version bump follows only after every sample list has the criteria.
                sampleFeature.Samples.SetFilterCriteria(featureSamplesFilterCriteria);
            }
            BumpFilteredListVersion();
        }

        public override void Sort()
        {
            base.Sort();
            foreach (SampleFeature sampleFeature in this)
            {
                sampleFeature.Samples.Sort();
            }            
        }
    }
}
