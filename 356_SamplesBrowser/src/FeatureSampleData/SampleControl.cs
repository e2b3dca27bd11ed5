/*
 * Represents one named control in the sample data, shown by its name and owning a SampleFeatures
 * collection that is made on first access. Two instances are equal when their names match
 * case-sensitively, so they can act as keys in hashed collections.
 */
using Infragistics.Win.UltraWinTree;

namespace SamplesBrowser.FeatureSampleData
{
    public class SampleControl : INamedItem
    {
        private string name;
        private SampleFeatures sampleFeatures;

        #region Constructors

        public SampleControl(string name)
        {
            this.name = name;
        }

        #endregion //Constructors

        #region INamedItem Members

        public string DisplayText
        {
            get { return Name; }
        }

        #endregion INamedItem Members

        #region Public Properties

        public string Name { get { return name; } }
        /// <summary>
        /// Created on first read and then kept, so every later read returns the same collection and
        /// additions made through it persist.
        /// </summary>
        public SampleFeatures SampleFeatures
        {
            get
            {
                if (sampleFeatures == null)
                {
                    sampleFeatures = new SampleFeatures();
                }

                return sampleFeatures;
            }
        }

        #endregion //Public Properties

        #region Base class overrides

        public override bool Equals(object obj)
        {
            SampleControl other = obj as SampleControl;
            if (other == null)
            {
                return false;
            }
            // Passing false makes the comparison case-sensitive, so "Grid" and "grid" count as
            // different controls.
            return string.Compare(this.Name, other.Name, false) == 0;
        }

        public override int GetHashCode()
        {
            return this.Name.GetHashCode();
        }

        #endregion //Base class overrides
    }
}
