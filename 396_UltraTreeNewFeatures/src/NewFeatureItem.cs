/*
 * Pairs a feature kind with its display text so a list box can hold it: ToString returns
 * Description, which looks up the kind's localized string on each read.
 */
using UltraTree_MiscFeatures.Properties;

namespace UltraTree_NewFeatures
{
	/// <summary>A feature listed in the main form, shown by its description (the C# copy of 201's class).</summary>
	public class NewFeatureItem
	{
		/// <summary>
		/// Starts as None, though the only constructor overwrites it.
		/// </summary>
		private NewFeatureType featureTypeVal = NewFeatureType.None;

		public NewFeatureItem(NewFeatureType featureType)
		{
			this.featureTypeVal = featureType;
		}

		public NewFeatureType FeatureType
		{
			get { return this.featureTypeVal; }
			set { this.featureTypeVal = value; }
		}

		public string Description
		{
			get
			{
				switch (this.featureTypeVal)
				{
					case NewFeatureType.CutCopyPaste: return Resources.CutCopyPasteDescription;
					case NewFeatureType.EmbeddableEditors: return Resources.EmbeddableEditorsDescription;
					case NewFeatureType.InterNodeSpacing: return Resources.InternodeSpacingDescription;
					case NewFeatureType.MaxLabelSizing: return Resources.MaxLabelSizingDescription;
					case NewFeatureType.MultilineNodes: return Resources.MultilineNodesDescription;
					case NewFeatureType.None: return Resources.NoFeatureDescription;
					case NewFeatureType.SavingLoadingLayouts: return Resources.SavingLoadingLayoutsDescription;
					// Only an enum value outside the named members gets here, and ToString then
					// returns null as well.
					default: return null;
				}
			}
		}

		public override string ToString()
		{
			return this.Description;
		}
	}
}
