/*
 * Models one named feature that holds its own Samples collection, created on first access, and
 * uses its name as display text. Equality and hashing both rest on the name, compared
 * case-sensitively, so two features with the same name count as one.
 */
using Infragistics.Win.UltraWinTree;

namespace SamplesBrowser.FeatureSampleData
{
    public class SampleFeature : INamedItem
    {
        private string name;
        private Samples samples;

        #region Constructors

        public SampleFeature(string name)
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
        /// Once created, the same Samples instance is returned on every read, so samples added
        /// through it stay with this feature.
        /// </summary>
        public Samples Samples
        {
            get
            {
                if (samples == null)
                {
                    samples = new Samples();
                }

                return samples;
            }
        }

        #endregion //Public Properties

        #region Base class overrides

        public override bool Equals(object obj)
        {
            SampleFeature other = obj as SampleFeature;
            if (other == null)
            {
                return false;
            }
            return string.Compare(this.Name, other.Name, false) == 0;
        }

        /// <summary>
        /// Throws if the feature was built with a null name.
        /// </summary>
        public override int GetHashCode()
        {
            return this.Name.GetHashCode();
        }

        #endregion //Base class overrides
    }
}
