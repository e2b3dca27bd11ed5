namespace UltraTree_NewFeatures
{
	/// <summary>An override of the tree with the name it is listed under (the C# copy of 201's class).</summary>
	public class OverrideWrapper
	{
		private readonly Infragistics.Win.UltraWinTree.Override overrideVal;
		private readonly string descriptionVal;

		public OverrideWrapper(Infragistics.Win.UltraWinTree.Override overrideVal, string description)
		{
			this.overrideVal = overrideVal;
			this.descriptionVal = description;
		}

		public Infragistics.Win.UltraWinTree.Override Override
		{
			get { return this.overrideVal; }
		}

		public string Description
		{
			get { return this.descriptionVal; }
		}

		public override string ToString()
		{
			return this.Description;
		}
	}
}
