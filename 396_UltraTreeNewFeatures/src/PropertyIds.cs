namespace UltraTree_NewFeatures
{
	/// <summary>The override properties the control panel edits (the C# copy of 201's enum; Invalid: none).</summary>
	public enum PropertyIds
	{
		Invalid = 0,
		AllowCut = 1,
		AllowCopy,
		AllowPaste,
		Multiline,
		MaxLabelWidth,
		MaxLabelHeight,
		NodeSpacingBefore,
		NodeSpacingAfter,
		UseEditor,
		EditorControl,
		ShowEditorButtons
	}
}
