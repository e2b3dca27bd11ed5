/*
 * A named group of sample controls, holding its controls and its what's-new samples in collections
 * created on first access. Its display text comes from a localized resource, and two categories
 * are equal when their names match.
 */
namespace SamplesBrowser.FeatureSampleData
{
	public class SampleControlCategory : INamedItem
	{
		string name;

		SampleControls sampleControls;
		Samples whatsNewSamples;

		public SampleControlCategory(string name)
		{
			this.name = name;
		}

		public string DisplayText {
			get {
				// For example, a category named Grid looks up the resource ControlCategory_Grid; a
				// missing or empty value falls back to Name.
				string resName = string.Format("ControlCategory_{0}", Name);
				string str = global::SamplesBrowser.strings.ResourceManager.GetString(resName);
				if (string.IsNullOrEmpty(str))
					return Name;
				else
					return str;
			}
		}

		#region Properties
		
		public string Name {
			get { return name; }
		}

		public SampleControls SampleControls {
			get {
				if (sampleControls == null)
					sampleControls = new SampleControls();
				return sampleControls;
			}
		}

		public Samples WhatsNewSamples {
			get {
				if (whatsNewSamples == null)
					whatsNewSamples = new Samples();
				return whatsNewSamples;
			}
		}

		#endregion // Properties

		#region Equals and GetHashCode
		public override bool Equals(object obj)
		{
			SampleControlCategory other = obj as SampleControlCategory;
			if (other == null)
				return false;
			// A case-sensitive comparison, so names differing only in case give unequal
			// categories.
			return string.Compare(this.Name, other.Name, false) == 0;
		}

		public override int GetHashCode()
		{
			// Hashes the same name that Equals compares.
			return this.name.GetHashCode();
		}

		#endregion // Equals and GetHashCode
	}
}
