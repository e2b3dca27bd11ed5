/*
 * Glyph visual states, whose numeric values index GlyphSettings' cached image arrays.
 */
namespace Infragistics.Win.Samples
{
    public enum VisualState
    {
        Normal = 0,
        Disabled = 1,
        Pressed = 2,
        MouseOver = 3,
        PressedAndOver = 4
    }
}
