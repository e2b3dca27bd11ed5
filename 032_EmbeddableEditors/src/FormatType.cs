namespace EmbeddableEditors
{
	/// <summary>
	/// How OrderDetailsRenderer.FormatValue shows a number from an order detail row.
	/// </summary>
	public enum FormatType
	{
		Currency,
		Percent
	}
}
