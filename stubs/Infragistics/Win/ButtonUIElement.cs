// Stand-in for the vendor control library (not its code): a push button element with a text.
namespace Infragistics.Win
{
	public class ButtonUIElement : ButtonWithTextUIElementBase
	{
		public Appearance Appearance { get; set; }
		public ButtonUIElement(UIElement parent)
			: base(parent)
		{
		}

		/// <summary>In its appearance's font (bold ...) where that sets one.</summary>
		internal override void Draw(System.Drawing.Graphics graphics, System.Drawing.Font font)
		{
			using (System.Drawing.Font own = this.Appearance == null ? null : AppearancePainting.CreateFont(font, this.Appearance.FontData))
				base.Draw(graphics, own ?? font);
		}
	}
}
