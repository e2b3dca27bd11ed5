/*
 * Forms the top level of a filtered tree of categories, controls and features. Each call to
 * SetFilterCriteria, RefreshFilters or Sort is applied here and then passed down to every
 * category's SampleControls, so one criteria object is shared by all levels. A category normally
 * shows only while at least one of its controls passes the filter.
 */
namespace SamplesBrowser.FeatureSampleData
{
    public class FeatureSamplesByCategory : FilterableBindingList<SampleControlCategory>
    {
        private FeatureSamplesFilterCriteria featureSamplesFilterCriteria;

        public override void RefreshFilters()
        {
            // Children are refreshed before base.RefreshFilters because MeetsFilterCriteria below
            // reads each category's SampleControls.FilteredInCount.
            foreach (SampleControlCategory controlCategory in this)
            {
                controlCategory.SampleControls.RefreshFilters();
            }
            base.RefreshFilters();
        }

        public void SetFilterCriteria( FeatureSamplesFilterCriteria featureSamplesFilterCriteria)
        {
            this.featureSamplesFilterCriteria = featureSamplesFilterCriteria;
            // The same criteria object goes to every category's control list, which in turn hands
            // it to its feature lists.
            foreach (SampleControlCategory controlCategory in this)
            {
                controlCategory.SampleControls.SetFilterCriteria(featureSamplesFilterCriteria);
            }
            // The version is bumped only after every child list holds the new criteria.
            BumpFilteredListVersion();            
        }

        public override void Sort()
        {
            base.Sort();
            foreach (SampleControlCategory controlCategory in this)
            {
                controlCategory.SampleControls.Sort();
            }            
        }

        public bool TryGetValue(string controlCategoryName, out SampleControlCategory sampleControlCategory)
        {
            return FullList.TryGetValue(controlCategoryName, out sampleControlCategory);
        }

        public override bool MeetsFilterCriteria(SampleControlCategory item)
        {
            // If there are any samples in whats new, just display those.
            if ( item.WhatsNewSamples.FilteredInCount > 0)
            {
                // When any what's-new sample is filtered in, ShowWhatsNew alone decides, so the
                // empty-controls check and the base criteria are skipped for this category.
                return featureSamplesFilterCriteria.ShowWhatsNew;
            }
            // If there are no samples in this control category that are visible, don't show
            // the control category            
            if (item.SampleControls.FilteredInCount == 0)
            {
                return false;
            }

            return base.MeetsFilterCriteria(item);
        }
    }
}
