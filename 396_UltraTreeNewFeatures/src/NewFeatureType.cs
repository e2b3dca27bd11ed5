namespace UltraTree_NewFeatures
{
	/// <summary>The features the sample shows (the C# copy of 201's enum).</summary>
	public enum NewFeatureType
	{
		None = -1,
		CutCopyPaste,
		EmbeddableEditors,
		InterNodeSpacing,
		MultilineNodes,
		MaxLabelSizing,
		SavingLoadingLayouts
	}
}
