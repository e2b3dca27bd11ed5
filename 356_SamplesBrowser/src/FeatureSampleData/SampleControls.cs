/*
 * Forms the middle level of the filtered tree: each SampleControl carries its own SampleFeatures
 * list. Criteria, refresh and sort calls received from the category level are passed on to each
 * feature list, and BumpFilteredListVersion runs once the criteria has reached every child.
 */
namespace SamplesBrowser.FeatureSampleData
{
    public class SampleControls : FilterableBindingList<SampleControl>
    {
        private FeatureSamplesFilterCriteria featureSamplesFilterCriteria;

        public bool Exists(string controlName)
        {
            // Linear scan using string.Compare, which is case-sensitive, so "grid" does not match
            // "Grid".
            foreach (SampleControl sampleControl in this)
            {
                if (string.Compare(sampleControl.Name, controlName) == 0)
                {
                    return true;
                }
            }

            return false;
        }
               

        public override bool MeetsFilterCriteria(SampleControl item)
        {            
            // Null criteria or an empty FilteredInControls set places no restriction; otherwise
            // only listed names pass. For example, with {"Grid"} a control named "Tree" is hidden.
            if ( featureSamplesFilterCriteria != null && featureSamplesFilterCriteria.FilteredInControls.Count > 0 &&
                !featureSamplesFilterCriteria.FilteredInControls.Contains(item.Name))
            {
                return false;
            }

            // If there are no features in this control that are visible, don't show
            // the control            
            if ( item.SampleFeatures.FilteredInCount == 0)
            {
                return false;
            }

            return base.MeetsFilterCriteria(item);
        }

        public override void RefreshFilters()
        {
            // Feature lists are refreshed first because MeetsFilterCriteria reads their
            // FilteredInCount.
            foreach (SampleControl sampleControl in this)
            {
                sampleControl.SampleFeatures.RefreshFilters();
            }

            base.RefreshFilters();
        }

        internal void SetFilterCriteria(FeatureSamplesFilterCriteria featureSamplesFilterCriteria)
        {
            // The same criteria object is handed on to every feature list.
            this.featureSamplesFilterCriteria = featureSamplesFilterCriteria;
            foreach (SampleControl sampleControl in this)
            {
                sampleControl.SampleFeatures.SetFilterCriteria(featureSamplesFilterCriteria);
            }
            BumpFilteredListVersion();
        }

        public override void Sort()
        {
            base.Sort();
            foreach (SampleControl sampleControl in this)
            {
                sampleControl.SampleFeatures.Sort();
            }            
        }
    }
}
