// Stand-in for the vendor control library (not its code): a tool with a text box.
namespace Infragistics.Win.UltraWinToolbars
{
	public class TextBoxTool : ToolBase
	{
		public TextBoxTool(string key) : base(key)
		{
		}

		private string text;

		/// <summary>The text in the tool's edit portion.</summary>
		public virtual string Text
		{
			get { return this.text ?? string.Empty; }
			set { this.text = value; }
		}
	}
}
