// Written for the browser: the first commit calls this class but does not hold it; its behaviour follows the callers.
using System.Collections.Generic;

namespace SamplesBrowser.FeatureSampleData
{
	/// <summary>
	/// What the filter tree and the search box let through: the checked controls and feature
	/// categories, the What's New node, and the samples whose code matched the search text.
	/// </summary>
	public class FeatureSamplesFilterCriteria
	{
		private readonly HashSet<string> filteredInControls = new HashSet<string>();
		private readonly HashSet<string> filteredInFeatureCategories = new HashSet<string>();
		private readonly HashSet<SampleInfo> filteredInSamplesByText = new HashSet<SampleInfo>();

		// The What's New node starts checked.
		private bool showWhatsNew = true;

		public bool ShowWhatsNew
		{
			get { return this.showWhatsNew; }
			set { this.showWhatsNew = value; }
		}

		public HashSet<string> FilteredInControls
		{
			get { return this.filteredInControls; }
		}

		public HashSet<string> FilteredInFeatureCategories
		{
			get { return this.filteredInFeatureCategories; }
		}

		public HashSet<SampleInfo> FilteredInSamplesByText
		{
			get { return this.filteredInSamplesByText; }
		}

		/// <summary>
		/// While true, only the samples in FilteredInSamplesByText pass.
		/// </summary>
		public bool HasTextFilter { get; set; }
	}
}
