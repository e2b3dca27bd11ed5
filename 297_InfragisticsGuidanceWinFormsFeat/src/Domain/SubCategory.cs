/*
 * SubCategory is a read-only record that owns an initially empty sample list and a featured flag.
 * SubCategoryCollection finds entries by ID or by that flag, using a linear scan.
 */
using System.Collections.Generic;

namespace Infragistics.Guidance.WinForms.FeatureBrowser.Domain
{
	public class SubCategory
	{
		/// <summary>
		/// Supplied by the caller: it is not computed from the IsFeatured values of the samples in
		/// Samples.
		/// </summary>
		public readonly bool ContainsFeaturedSamples;
		public readonly string Description;
		public readonly string DisplayName;
		public readonly int ID;
		public readonly SampleCollection Samples;
		public readonly int VisibleIndex;

		public SubCategory(int id, string displayName, int visibleIndex, string description, bool containsFeaturedSamples)
		{
			this.ID = id;
			this.DisplayName = displayName;
			this.VisibleIndex = visibleIndex;
			this.Description = description;
			this.ContainsFeaturedSamples = containsFeaturedSamples;

			// Starts empty with capacity 100; samples are added after construction.
			this.Samples = new SampleCollection(100);
		}
	}

	public class SubCategoryCollection : List<SubCategory>
	{
		public SubCategoryCollection(int initialCapacity) : base(initialCapacity)
		{
		}

		/// <summary>
		/// Returns the first subcategory whose flag is set, or null if none has it.
		/// </summary>
		internal SubCategory FindFeaturedSamples()
		{
			foreach (var item in this)
				if (item.ContainsFeaturedSamples) return item;

			return null;
		}

		/// <summary>
		/// Returns the first match for the ID, or null if none matches.
		/// </summary>
		internal SubCategory FindByID(int id)
		{
			foreach (var item in this)
				if (item.ID == id) return item;

			return null;
		}
	}
}
